Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTools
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

    Friend WithEvents Button1 As IStandardButton
    Friend WithEvents DT_Od As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label4 As ILabel
    Friend WithEvents DT_Do As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label1 As ILabel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmTools_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmTools_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmTools_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmTools_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmTools_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Label2 As ILabel
        
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Button1 = New Ixleza.Controls.IStandardButton()
        Me.DT_Od = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.DT_Do = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.FrmTools_Fill_Panel = New System.Windows.Forms.Panel()
        Me._FrmTools_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmTools_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmTools_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmTools_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmTools_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(468, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(80, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Tag = "<LS:116#>"
        Me.Button1.Text = "Start"
        '
        'DT_Od
        '
        Me.DT_Od.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Od.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.DT_Od.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Od.DateButtons.Add(DateButton1)
        Me.DT_Od.Location = New System.Drawing.Point(216, 28)
        Me.DT_Od.Name = "DT_Od"
        Me.DT_Od.NonAutoSizeHeight = 23
        Me.DT_Od.Size = New System.Drawing.Size(86, 21)
        Me.DT_Od.TabIndex = 284
        Me.DT_Od.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label4
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance12
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(146, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 20)
        Me.Label4.TabIndex = 283
        Me.Label4.Tag = "<LS:114#>"
        Me.Label4.Text = "Datum od :"
        '
        'DT_Do
        '
        Me.DT_Do.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Do.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.DT_Do.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Do.DateButtons.Add(DateButton2)
        Me.DT_Do.Location = New System.Drawing.Point(374, 28)
        Me.DT_Do.Name = "DT_Do"
        Me.DT_Do.NonAutoSizeHeight = 23
        Me.DT_Do.Size = New System.Drawing.Size(90, 21)
        Me.DT_Do.TabIndex = 286
        Me.DT_Do.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label1
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance13
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(304, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 20)
        Me.Label1.TabIndex = 285
        Me.Label1.Tag = "<LS:115#>"
        Me.Label1.Text = "Datum do :"
        '
        'Label2
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance14
        Me.Label2.Location = New System.Drawing.Point(8, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 23)
        Me.Label2.TabIndex = 287
        Me.Label2.Tag = "<LS:113#>"
        Me.Label2.Text = "Znovu sestavit deník DPH"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        '
        'FrmTools_Fill_Panel
        '
        Me.FrmTools_Fill_Panel.Controls.Add(Me.Label2)
        Me.FrmTools_Fill_Panel.Controls.Add(Me.DT_Od)
        Me.FrmTools_Fill_Panel.Controls.Add(Me.Label4)
        Me.FrmTools_Fill_Panel.Controls.Add(Me.DT_Do)
        Me.FrmTools_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmTools_Fill_Panel.Controls.Add(Me.Button1)
        Me.FrmTools_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmTools_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmTools_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmTools_Fill_Panel.Name = "FrmTools_Fill_Panel"
        Me.FrmTools_Fill_Panel.Size = New System.Drawing.Size(576, 76)
        Me.FrmTools_Fill_Panel.TabIndex = 0
        '
        '_FrmTools_Toolbars_Dock_Area_Left
        '
        Me._FrmTools_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTools_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTools_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmTools_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTools_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmTools_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmTools_Toolbars_Dock_Area_Left.Name = "_FrmTools_Toolbars_Dock_Area_Left"
        Me._FrmTools_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 76)
        Me._FrmTools_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmTools_Toolbars_Dock_Area_Right
        '
        Me._FrmTools_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTools_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTools_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmTools_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTools_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmTools_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(580, 24)
        Me._FrmTools_Toolbars_Dock_Area_Right.Name = "_FrmTools_Toolbars_Dock_Area_Right"
        Me._FrmTools_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 76)
        Me._FrmTools_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmTools_Toolbars_Dock_Area_Top
        '
        Me._FrmTools_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTools_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTools_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmTools_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTools_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmTools_Toolbars_Dock_Area_Top.Name = "_FrmTools_Toolbars_Dock_Area_Top"
        Me._FrmTools_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(584, 24)
        Me._FrmTools_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmTools_Toolbars_Dock_Area_Bottom
        '
        Me._FrmTools_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTools_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTools_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmTools_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTools_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmTools_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 100)
        Me._FrmTools_Toolbars_Dock_Area_Bottom.Name = "_FrmTools_Toolbars_Dock_Area_Bottom"
        Me._FrmTools_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(584, 4)
        Me._FrmTools_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmTools
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(584, 104)
        Me.Controls.Add(Me.FrmTools_Fill_Panel)
        Me.Controls.Add(Me._FrmTools_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmTools_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmTools_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmTools_Toolbars_Dock_Area_Bottom)
        Me.Name = "FrmTools"
        Me.Tag = "<LS:112#>"
        Me.Text = "FrmTools"
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmTools_Fill_Panel.ResumeLayout(False)
        Me.FrmTools_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
