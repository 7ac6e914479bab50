Namespace Kalendar
Partial Class frm_Kalendar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kalendar))
        Me.AX_KalendarRok1 = New AX_KalendarRok()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSetSvatky = New Ixleza.Controls.IStandardButton()
        Me.cboYear = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.btnCisSvatky = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.frm_Kalendar_Fill_Panel = New System.Windows.Forms.Panel()
        Me._frm_Kalendar_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Kalendar_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Kalendar_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Kalendar_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_Kalendar_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'AX_KalendarRok1
        '
        Me.AX_KalendarRok1.Location = New System.Drawing.Point(12, 20)
        Me.AX_KalendarRok1.Name = "AX_KalendarRok1"
        Me.AX_KalendarRok1.Size = New System.Drawing.Size(744, 520)
        Me.AX_KalendarRok1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = "<LS:55#>"
        Me.Label1.Text = "Rok:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.AX_KalendarRok1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(768, 552)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Kalendář"
        '
        'btnSetSvatky
        '
        Me.btnSetSvatky.Location = New System.Drawing.Point(188, 12)
        Me.btnSetSvatky.Name = "btnSetSvatky"
        Me.btnSetSvatky.ShowOutline = False
        Me.btnSetSvatky.Size = New System.Drawing.Size(108, 24)
        Me.btnSetSvatky.TabIndex = 4
        Me.btnSetSvatky.Tag = "<LS:56#>"
        Me.btnSetSvatky.Text = "Nastavit svátky"
        '
        'cboYear
        '
        Me.cboYear.FormatString = ""
        Me.cboYear.Location = New System.Drawing.Point(44, 12)
        Me.cboYear.MaskInput = "nnnn"
        Me.cboYear.MaxValue = 2100
        Me.cboYear.MinValue = 1900
        Me.cboYear.Name = "cboYear"
        Me.cboYear.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cboYear.Size = New System.Drawing.Size(112, 22)
        Me.cboYear.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.cboYear.TabIndex = 6
        Me.cboYear.Value = 2000
        '
        'btnCisSvatky
        '
        Me.btnCisSvatky.Location = New System.Drawing.Point(304, 12)
        Me.btnCisSvatky.Name = "btnCisSvatky"
        Me.btnCisSvatky.ShowOutline = False
        Me.btnCisSvatky.Size = New System.Drawing.Size(108, 24)
        Me.btnCisSvatky.TabIndex = 7
        Me.btnCisSvatky.Tag = "<LS:57#>"
        Me.btnCisSvatky.Text = "Číselník svátků"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'frm_Kalendar_Fill_Panel
        '
        Me.frm_Kalendar_Fill_Panel.Controls.Add(Me.btnCisSvatky)
        Me.frm_Kalendar_Fill_Panel.Controls.Add(Me.cboYear)
        Me.frm_Kalendar_Fill_Panel.Controls.Add(Me.btnSetSvatky)
        Me.frm_Kalendar_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.frm_Kalendar_Fill_Panel.Controls.Add(Me.Label1)
        Me.frm_Kalendar_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_Kalendar_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_Kalendar_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.frm_Kalendar_Fill_Panel.Name = "frm_Kalendar_Fill_Panel"
        Me.frm_Kalendar_Fill_Panel.Size = New System.Drawing.Size(774, 619)
        Me.frm_Kalendar_Fill_Panel.TabIndex = 0
        '
        '_frm_Kalendar_Toolbars_Dock_Area_Left
        '
        Me._frm_Kalendar_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Kalendar_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Kalendar_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Kalendar_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Kalendar_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frm_Kalendar_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_Kalendar_Toolbars_Dock_Area_Left.Name = "_frm_Kalendar_Toolbars_Dock_Area_Left"
        Me._frm_Kalendar_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 619)
        Me._frm_Kalendar_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Kalendar_Toolbars_Dock_Area_Right
        '
        Me._frm_Kalendar_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Kalendar_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Kalendar_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Kalendar_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Kalendar_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frm_Kalendar_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(778, 24)
        Me._frm_Kalendar_Toolbars_Dock_Area_Right.Name = "_frm_Kalendar_Toolbars_Dock_Area_Right"
        Me._frm_Kalendar_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 619)
        Me._frm_Kalendar_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Kalendar_Toolbars_Dock_Area_Top
        '
        Me._frm_Kalendar_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Kalendar_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Kalendar_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Kalendar_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Kalendar_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Kalendar_Toolbars_Dock_Area_Top.Name = "_frm_Kalendar_Toolbars_Dock_Area_Top"
        Me._frm_Kalendar_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(782, 24)
        Me._frm_Kalendar_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Kalendar_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Kalendar_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Kalendar_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Kalendar_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Kalendar_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Kalendar_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frm_Kalendar_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 643)
        Me._frm_Kalendar_Toolbars_Dock_Area_Bottom.Name = "_frm_Kalendar_Toolbars_Dock_Area_Bottom"
        Me._frm_Kalendar_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(782, 4)
        Me._frm_Kalendar_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frm_Kalendar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(782, 647)
        Me.Controls.Add(Me.frm_Kalendar_Fill_Panel)
        Me.Controls.Add(Me._frm_Kalendar_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Kalendar_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Kalendar_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Kalendar_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Kalendar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:54#>"
        Me.Text = "Svátky "
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_Kalendar_Fill_Panel.ResumeLayout(False)
        Me.frm_Kalendar_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AX_KalendarRok1 As AX_KalendarRok
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboYear As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents btnSetSvatky As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frm_Kalendar_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_Kalendar_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Kalendar_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Kalendar_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Kalendar_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents btnCisSvatky As Ixleza.Controls.IStandardButton
End Class
End Namespace
