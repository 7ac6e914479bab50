Namespace Zamestnanci
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ZamestnaniJine_Edit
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ZamestnaniJine_Edit))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.btnClose = New Ixleza.Controls.IStandardButton()
        Me.btnOK = New Ixleza.Controls.IStandardButton()
        Me.tOrg = New Ixleza.Controls.ITextEditor()
        Me.tPos = New Ixleza.Controls.ITextEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.cboFrom = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.tWrkload = New Ixleza.Controls.ITextEditor()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.frm_OccupCur_Edit_Fill_Panel = New System.Windows.Forms.Panel()
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.tOrg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tWrkload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_OccupCur_Edit_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance2
        Me.Label8.Location = New System.Drawing.Point(8, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 18)
        Me.Label8.TabIndex = 284
        Me.Label8.Text = "Organizace :"
        '
        'Label4
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance3
        Me.Label4.Location = New System.Drawing.Point(8, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 18)
        Me.Label4.TabIndex = 282
        Me.Label4.Text = "Činnost :"
        '
        'Label2
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance4
        Me.Label2.Location = New System.Drawing.Point(8, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 18)
        Me.Label2.TabIndex = 286
        Me.Label2.Text = "Od :"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(317, 113)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowOutline = False
        Me.btnClose.Size = New System.Drawing.Size(88, 28)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Zavřít"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOK.Appearance = Appearance1
        Me.btnOK.Location = New System.Drawing.Point(225, 113)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "Uložit"
        '
        'tOrg
        '
        Me.tOrg.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tOrg.Location = New System.Drawing.Point(112, 8)
        Me.tOrg.MaxLength = 150
        Me.tOrg.Name = "tOrg"
        Me.tOrg.Size = New System.Drawing.Size(292, 20)
        Me.tOrg.TabIndex = 1
        '
        'tPos
        '
        Me.tPos.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tPos.Location = New System.Drawing.Point(112, 58)
        Me.tPos.MaxLength = 100
        Me.tPos.Name = "tPos"
        Me.tPos.Size = New System.Drawing.Size(292, 20)
        Me.tPos.TabIndex = 3
        '
        'Label5
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance5
        Me.Label5.Location = New System.Drawing.Point(8, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 18)
        Me.Label5.TabIndex = 292
        Me.Label5.Text = "Úvazek :"
        '
        'cboFrom
        '
        Me.cboFrom.BackColor = System.Drawing.SystemColors.Window
        Me.cboFrom.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboFrom.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cboFrom.DateButtons.Add(DateButton1)
        Me.cboFrom.Format = "dd.MM.yyyy"
        Me.cboFrom.Location = New System.Drawing.Point(112, 32)
        Me.cboFrom.Name = "cboFrom"
        Me.cboFrom.NonAutoSizeHeight = 23
        Me.cboFrom.NullDateLabel = ""
        Me.cboFrom.Size = New System.Drawing.Size(138, 21)
        Me.cboFrom.TabIndex = 2
        Me.cboFrom.Value = resources.GetObject("cboFrom.Value")
        '
        'tWrkload
        '
        Me.tWrkload.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tWrkload.Location = New System.Drawing.Point(112, 82)
        Me.tWrkload.MaxLength = 100
        Me.tWrkload.Name = "tWrkload"
        Me.tWrkload.Size = New System.Drawing.Size(292, 20)
        Me.tWrkload.TabIndex = 4
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        'frm_OccupCur_Edit_Fill_Panel
        '
        Me.frm_OccupCur_Edit_Fill_Panel.Controls.Add(Me.tWrkload)
        Me.frm_OccupCur_Edit_Fill_Panel.Controls.Add(Me.cboFrom)
        Me.frm_OccupCur_Edit_Fill_Panel.Controls.Add(Me.Label5)
        Me.frm_OccupCur_Edit_Fill_Panel.Controls.Add(Me.tPos)
        Me.frm_OccupCur_Edit_Fill_Panel.Controls.Add(Me.tOrg)
        Me.frm_OccupCur_Edit_Fill_Panel.Controls.Add(Me.btnClose)
        Me.frm_OccupCur_Edit_Fill_Panel.Controls.Add(Me.btnOK)
        Me.frm_OccupCur_Edit_Fill_Panel.Controls.Add(Me.Label2)
        Me.frm_OccupCur_Edit_Fill_Panel.Controls.Add(Me.Label8)
        Me.frm_OccupCur_Edit_Fill_Panel.Controls.Add(Me.Label4)
        Me.frm_OccupCur_Edit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_OccupCur_Edit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_OccupCur_Edit_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.frm_OccupCur_Edit_Fill_Panel.Name = "frm_OccupCur_Edit_Fill_Panel"
        Me.frm_OccupCur_Edit_Fill_Panel.Size = New System.Drawing.Size(415, 152)
        Me.frm_OccupCur_Edit_Fill_Panel.TabIndex = 0
        '
        '_frm_OccupCur_Edit_Toolbars_Dock_Area_Left
        '
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Left.Name = "_frm_OccupCur_Edit_Toolbars_Dock_Area_Left"
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 152)
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_OccupCur_Edit_Toolbars_Dock_Area_Right
        '
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(419, 24)
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Right.Name = "_frm_OccupCur_Edit_Toolbars_Dock_Area_Right"
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 152)
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_OccupCur_Edit_Toolbars_Dock_Area_Top
        '
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Top.Name = "_frm_OccupCur_Edit_Toolbars_Dock_Area_Top"
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(423, 24)
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom
        '
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 176)
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom.Name = "_frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom"
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(423, 4)
        Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frm_ZamestnaniJine_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(423, 180)
        Me.Controls.Add(Me.frm_OccupCur_Edit_Fill_Panel)
        Me.Controls.Add(Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_OccupCur_Edit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jiný pracovní poměr"
        CType(Me.tOrg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tWrkload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_OccupCur_Edit_Fill_Panel.ResumeLayout(False)
        Me.frm_OccupCur_Edit_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents tOrg As Ixleza.Controls.ITextEditor
    Friend WithEvents tPos As Ixleza.Controls.ITextEditor
    Friend WithEvents cboFrom As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frm_OccupCur_Edit_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_OccupCur_Edit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_OccupCur_Edit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_OccupCur_Edit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_OccupCur_Edit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tWrkload As Ixleza.Controls.ITextEditor
End Class
End Namespace
