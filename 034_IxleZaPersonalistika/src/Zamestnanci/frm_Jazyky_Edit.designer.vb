Namespace Zamestnanci
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Jazyky_Edit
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

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Jazyky_Edit))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.cboLang = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnClose = New Ixleza.Controls.IStandardButton
        Me.btnOK = New Ixleza.Controls.IStandardButton
        Me.tExams = New Ixleza.Controls.ITextEditor
        Me.cboExp = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnCisLang = New Ixleza.Controls.IStandardButton
        Me.btnCisExp = New Ixleza.Controls.IStandardButton
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.frm_Jazyky_Edit_Fill_Panel = New System.Windows.Forms.Panel
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.cboLang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tExams, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_Jazyky_Edit_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance4
        Me.Label8.Location = New System.Drawing.Point(8, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 18)
        Me.Label8.TabIndex = 284
        Me.Label8.Text = "Zkoušky :"
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 18)
        Me.Label1.TabIndex = 280
        Me.Label1.Text = "Stupeň znalosti :"
        '
        'Label3
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance3
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 18)
        Me.Label3.TabIndex = 287
        Me.Label3.Text = "Jazyk :"
        '
        'cboLang
        '
        Me.cboLang.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboLang.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboLang.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboLang.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboLang.Location = New System.Drawing.Point(112, 8)
        Me.cboLang.MaxDropDownItems = 15
        Me.cboLang.Name = "cboLang"
        Me.cboLang.Size = New System.Drawing.Size(272, 20)
        Me.cboLang.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(316, 81)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowOutline = False
        Me.btnClose.Size = New System.Drawing.Size(88, 28)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Zavřít"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOK.Appearance = Appearance5
        Me.btnOK.Location = New System.Drawing.Point(224, 81)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "Uložit"
        '
        'tExams
        '
        Me.tExams.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tExams.Location = New System.Drawing.Point(112, 56)
        Me.tExams.MaxLength = 100
        Me.tExams.Name = "tExams"
        Me.tExams.Size = New System.Drawing.Size(292, 20)
        Me.tExams.TabIndex = 3
        '
        'cboExp
        '
        Me.cboExp.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboExp.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboExp.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboExp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboExp.Location = New System.Drawing.Point(112, 32)
        Me.cboExp.MaxDropDownItems = 15
        Me.cboExp.Name = "cboExp"
        Me.cboExp.Size = New System.Drawing.Size(272, 20)
        Me.cboExp.TabIndex = 2
        '
        'btnCisLang
        '
        Appearance6.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.btnCisLang.Appearance = Appearance6
        Me.btnCisLang.ForeColor = System.Drawing.Color.Black
        Me.btnCisLang.Location = New System.Drawing.Point(384, 8)
        Me.btnCisLang.Name = "btnCisLang"
        Me.btnCisLang.ShowOutline = False
        Me.btnCisLang.Size = New System.Drawing.Size(21, 19)
        Me.btnCisLang.TabIndex = 386
        Me.btnCisLang.TabStop = False
        '
        'btnCisExp
        '
        Appearance1.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.btnCisExp.Appearance = Appearance1
        Me.btnCisExp.ForeColor = System.Drawing.Color.Black
        Me.btnCisExp.Location = New System.Drawing.Point(384, 32)
        Me.btnCisExp.Name = "btnCisExp"
        Me.btnCisExp.ShowOutline = False
        Me.btnCisExp.Size = New System.Drawing.Size(21, 19)
        Me.btnCisExp.TabIndex = 387
        Me.btnCisExp.TabStop = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        '
        'frm_Jazyky_Edit_Fill_Panel
        '
        Me.frm_Jazyky_Edit_Fill_Panel.Controls.Add(Me.btnCisExp)
        Me.frm_Jazyky_Edit_Fill_Panel.Controls.Add(Me.btnCisLang)
        Me.frm_Jazyky_Edit_Fill_Panel.Controls.Add(Me.cboExp)
        Me.frm_Jazyky_Edit_Fill_Panel.Controls.Add(Me.tExams)
        Me.frm_Jazyky_Edit_Fill_Panel.Controls.Add(Me.btnClose)
        Me.frm_Jazyky_Edit_Fill_Panel.Controls.Add(Me.btnOK)
        Me.frm_Jazyky_Edit_Fill_Panel.Controls.Add(Me.cboLang)
        Me.frm_Jazyky_Edit_Fill_Panel.Controls.Add(Me.Label3)
        Me.frm_Jazyky_Edit_Fill_Panel.Controls.Add(Me.Label8)
        Me.frm_Jazyky_Edit_Fill_Panel.Controls.Add(Me.Label1)
        Me.frm_Jazyky_Edit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_Jazyky_Edit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_Jazyky_Edit_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.frm_Jazyky_Edit_Fill_Panel.Name = "frm_Jazyky_Edit_Fill_Panel"
        Me.frm_Jazyky_Edit_Fill_Panel.Size = New System.Drawing.Size(414, 120)
        Me.frm_Jazyky_Edit_Fill_Panel.TabIndex = 0
        '
        '_frm_Jazyky_Edit_Toolbars_Dock_Area_Left
        '
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Left.Name = "_frm_Jazyky_Edit_Toolbars_Dock_Area_Left"
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 120)
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Jazyky_Edit_Toolbars_Dock_Area_Right
        '
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(418, 24)
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Right.Name = "_frm_Jazyky_Edit_Toolbars_Dock_Area_Right"
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 120)
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Jazyky_Edit_Toolbars_Dock_Area_Top
        '
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Top.Name = "_frm_Jazyky_Edit_Toolbars_Dock_Area_Top"
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(422, 24)
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 144)
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom.Name = "_frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom"
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(422, 4)
        Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frm_Jazyky_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(422, 148)
        Me.Controls.Add(Me.frm_Jazyky_Edit_Fill_Panel)
        Me.Controls.Add(Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Jazyky_Edit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jazyky"
        CType(Me.cboLang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tExams, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_Jazyky_Edit_Fill_Panel.ResumeLayout(False)
        Me.frm_Jazyky_Edit_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents cboLang As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboExp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents tExams As Ixleza.Controls.ITextEditor
    Friend WithEvents btnCisLang As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frm_Jazyky_Edit_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_Jazyky_Edit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Jazyky_Edit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Jazyky_Edit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Jazyky_Edit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents btnCisExp As Ixleza.Controls.IStandardButton
End Class
End Namespace
