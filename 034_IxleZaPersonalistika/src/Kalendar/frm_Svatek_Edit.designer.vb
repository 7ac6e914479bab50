Imports Ixleza.Controls
Namespace Kalendar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Svatek_Edit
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Svatek_Edit))
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.tName = New Ixleza.Controls.ITextEditor()
        Me.btnClose = New Ixleza.Controls.IStandardButton()
        Me.btnOK = New Ixleza.Controls.IStandardButton()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.tDatum = New Ixleza.Controls.ITextEditor()
        Me.chckSvatek = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.frm_Svatek_Edit_Fill_Panel = New System.Windows.Forms.Panel()
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.tName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_Svatek_Edit_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:69#>"
        Me.Label1.Text = "Název svátku:"
        '
        'tName
        '
        Me.tName.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tName.Location = New System.Drawing.Point(92, 64)
        Me.tName.MaxLength = 80
        Me.tName.Name = "tName"
        Me.tName.Size = New System.Drawing.Size(268, 20)
        Me.tName.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(275, 99)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowOutline = False
        Me.btnClose.Size = New System.Drawing.Size(88, 28)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Tag = "<LS:71#>"
        Me.btnClose.Text = "Zavřít"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOK.Appearance = Appearance1
        Me.btnOK.Location = New System.Drawing.Point(179, 99)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Tag = "<LS:70#>"
        Me.btnOK.Text = "Uložit"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Tag = "<LS:68#>"
        Me.Label3.Text = "Datum:"
        '
        'tDatum
        '
        Me.tDatum.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.tDatum.Enabled = False
        Me.tDatum.Location = New System.Drawing.Point(92, 40)
        Me.tDatum.MaxLength = 80
        Me.tDatum.Name = "tDatum"
        Me.tDatum.ReadOnly = True
        Me.tDatum.Size = New System.Drawing.Size(132, 20)
        Me.tDatum.TabIndex = 10
        '
        'chckSvatek
        '
        Me.chckSvatek.Checked = True
        Me.chckSvatek.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chckSvatek.Location = New System.Drawing.Point(12, 12)
        Me.chckSvatek.Name = "chckSvatek"
        Me.chckSvatek.Size = New System.Drawing.Size(196, 20)
        Me.chckSvatek.TabIndex = 11
        Me.chckSvatek.Tag = "<LS:67#>"
        Me.chckSvatek.Text = "Nastavit tento den jako svátek"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'frm_Svatek_Edit_Fill_Panel
        '
        Me.frm_Svatek_Edit_Fill_Panel.Controls.Add(Me.chckSvatek)
        Me.frm_Svatek_Edit_Fill_Panel.Controls.Add(Me.tDatum)
        Me.frm_Svatek_Edit_Fill_Panel.Controls.Add(Me.Label3)
        Me.frm_Svatek_Edit_Fill_Panel.Controls.Add(Me.btnClose)
        Me.frm_Svatek_Edit_Fill_Panel.Controls.Add(Me.btnOK)
        Me.frm_Svatek_Edit_Fill_Panel.Controls.Add(Me.tName)
        Me.frm_Svatek_Edit_Fill_Panel.Controls.Add(Me.Label1)
        Me.frm_Svatek_Edit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_Svatek_Edit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_Svatek_Edit_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.frm_Svatek_Edit_Fill_Panel.Name = "frm_Svatek_Edit_Fill_Panel"
        Me.frm_Svatek_Edit_Fill_Panel.Size = New System.Drawing.Size(373, 139)
        Me.frm_Svatek_Edit_Fill_Panel.TabIndex = 0
        '
        '_frm_Svatek_Edit_Toolbars_Dock_Area_Left
        '
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Left.Name = "_frm_Svatek_Edit_Toolbars_Dock_Area_Left"
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 139)
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Svatek_Edit_Toolbars_Dock_Area_Right
        '
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(377, 24)
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Right.Name = "_frm_Svatek_Edit_Toolbars_Dock_Area_Right"
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 139)
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Svatek_Edit_Toolbars_Dock_Area_Top
        '
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Top.Name = "_frm_Svatek_Edit_Toolbars_Dock_Area_Top"
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(381, 24)
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Svatek_Edit_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 163)
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Bottom.Name = "_frm_Svatek_Edit_Toolbars_Dock_Area_Bottom"
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(381, 4)
        Me._frm_Svatek_Edit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frm_Svatek_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(381, 167)
        Me.Controls.Add(Me.frm_Svatek_Edit_Fill_Panel)
        Me.Controls.Add(Me._frm_Svatek_Edit_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Svatek_Edit_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Svatek_Edit_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Svatek_Edit_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Svatek_Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:66#>"
        Me.Text = "Den"
        CType(Me.tName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_Svatek_Edit_Fill_Panel.ResumeLayout(False)
        Me.frm_Svatek_Edit_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents tName As Ixleza.Controls.ITextEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents tDatum As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frm_Svatek_Edit_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_Svatek_Edit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Svatek_Edit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Svatek_Edit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Svatek_Edit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents chckSvatek As Ixleza.Controls.IStandardCheckBox
End Class
End Namespace
