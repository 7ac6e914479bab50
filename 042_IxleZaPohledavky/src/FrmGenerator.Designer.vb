<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGenerator
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents UP1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents LblInfo As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Appearance1 = New Infragistics.Win.Appearance()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.UP1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.LblInfo = New Ixleza.Controls.ILabel()
        Me.DT_Start = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.FrmGenerator_Fill_Panel = New System.Windows.Forms.Panel()
        Me._FrmGenerator_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmGenerator_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmGenerator_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmGenerator_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.DT_Start, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmGenerator_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStart
        '
        Me.BtnStart.Location = New System.Drawing.Point(306, 82)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.ShowOutline = False
        Me.BtnStart.Size = New System.Drawing.Size(98, 28)
        Me.BtnStart.TabIndex = 0
        Me.BtnStart.Tag = "<LS:162#>"
        Me.BtnStart.Text = "Start"
        '
        'UP1
        '
        Me.UP1.Location = New System.Drawing.Point(6, 58)
        Me.UP1.Name = "UP1"
        Me.UP1.Size = New System.Drawing.Size(398, 18)
        Me.UP1.TabIndex = 1
        Me.UP1.Text = "[Formatted]"
        '
        'LblInfo
        '
        Me.LblInfo.Location = New System.Drawing.Point(8, 36)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(396, 18)
        Me.LblInfo.TabIndex = 2
        Me.LblInfo.Tag = "<LS:161#>"
        Me.LblInfo.Text = "UltraLabel1"
        '
        'DT_Start
        '
        Me.DT_Start.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Start.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Start.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.DT_Start.DateButtons.Add(DateButton1)
        Me.DT_Start.Location = New System.Drawing.Point(122, 8)
        Me.DT_Start.Name = "DT_Start"
        Me.DT_Start.NonAutoSizeHeight = 23
        Me.DT_Start.Size = New System.Drawing.Size(86, 21)
        Me.DT_Start.TabIndex = 304
        Me.DT_Start.Value = New Date(2004, 1, 1, 0, 0, 0, 0)
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance1
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 20)
        Me.Label1.TabIndex = 305
        Me.Label1.Tag = "<LS:160#>"
        Me.Label1.Text = "Počáteční datum :"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'FrmGenerator_Fill_Panel
        '
        Me.FrmGenerator_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmGenerator_Fill_Panel.Controls.Add(Me.DT_Start)
        Me.FrmGenerator_Fill_Panel.Controls.Add(Me.LblInfo)
        Me.FrmGenerator_Fill_Panel.Controls.Add(Me.UP1)
        Me.FrmGenerator_Fill_Panel.Controls.Add(Me.BtnStart)
        Me.FrmGenerator_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmGenerator_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmGenerator_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmGenerator_Fill_Panel.Name = "FrmGenerator_Fill_Panel"
        Me.FrmGenerator_Fill_Panel.Size = New System.Drawing.Size(416, 117)
        Me.FrmGenerator_Fill_Panel.TabIndex = 0
        '
        '_FrmGenerator_Toolbars_Dock_Area_Left
        '
        Me._FrmGenerator_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGenerator_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._FrmGenerator_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmGenerator_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGenerator_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmGenerator_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmGenerator_Toolbars_Dock_Area_Left.Name = "_FrmGenerator_Toolbars_Dock_Area_Left"
        Me._FrmGenerator_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 117)
        Me._FrmGenerator_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmGenerator_Toolbars_Dock_Area_Right
        '
        Me._FrmGenerator_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGenerator_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._FrmGenerator_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmGenerator_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGenerator_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmGenerator_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(420, 24)
        Me._FrmGenerator_Toolbars_Dock_Area_Right.Name = "_FrmGenerator_Toolbars_Dock_Area_Right"
        Me._FrmGenerator_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 117)
        Me._FrmGenerator_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmGenerator_Toolbars_Dock_Area_Top
        '
        Me._FrmGenerator_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGenerator_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._FrmGenerator_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmGenerator_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGenerator_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmGenerator_Toolbars_Dock_Area_Top.Name = "_FrmGenerator_Toolbars_Dock_Area_Top"
        Me._FrmGenerator_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(424, 24)
        Me._FrmGenerator_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmGenerator_Toolbars_Dock_Area_Bottom
        '
        Me._FrmGenerator_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmGenerator_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._FrmGenerator_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmGenerator_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmGenerator_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmGenerator_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 141)
        Me._FrmGenerator_Toolbars_Dock_Area_Bottom.Name = "_FrmGenerator_Toolbars_Dock_Area_Bottom"
        Me._FrmGenerator_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(424, 4)
        Me._FrmGenerator_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmGenerator
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(424, 145)
        Me.Controls.Add(Me.FrmGenerator_Fill_Panel)
        Me.Controls.Add(Me._FrmGenerator_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmGenerator_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmGenerator_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmGenerator_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmGenerator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:159#>"
        Me.Text = "Generátor balíků pohledávek"
        CType(Me.DT_Start, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmGenerator_Fill_Panel.ResumeLayout(False)
        Me.FrmGenerator_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DT_Start As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmGenerator_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmGenerator_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmGenerator_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmGenerator_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmGenerator_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
End Class
