<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTodayEvents
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("main")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrevDay")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Today")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NextDay")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblspring")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lblspring")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("cboDate")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrevDay")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NextDay")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Today")
        Me.ViewDays = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.ProjectCalendarLook = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me._pnProjectList_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnProjectList_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnProjectList_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnProjectList_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ProjectCalendar = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        CType(Me.ViewDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ViewDays
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.ViewDays.Appearance = Appearance1
        Me.ViewDays.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.ViewDays.CalendarInfo = Me.ProjectCalendar
        Me.ViewDays.CalendarLook = Me.ProjectCalendarLook
        Me.ViewDays.DayTextFormat = "dddd (dd.MM.yyyy - MMMM)"
        Me.ViewDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewDays.Location = New System.Drawing.Point(0, 43)
        Me.ViewDays.MaximumVisibleDays = 1
        Me.ViewDays.Name = "ViewDays"
        Me.ViewDays.ShowClickToAddIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.ViewDays.Size = New System.Drawing.Size(556, 437)
        Me.ViewDays.TabIndex = 2
        Me.ViewDays.Text = "UltraDayView1"
        Me.ViewDays.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.SixtyMinutes
        '
        'ProjectCalendarLook
        '
        Appearance2.BackColor = System.Drawing.Color.Orange
        Appearance2.BackColor2 = System.Drawing.Color.Gold
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ProjectCalendarLook.AppointmentAppearance = Appearance2
        Appearance3.BorderColor = System.Drawing.Color.LightGray
        Me.ProjectCalendarLook.TodayAppearance = Appearance3
        Me.ProjectCalendarLook.ViewStyle = CType(4, Infragistics.Win.UltraWinSchedule.ViewStyle)
        '
        '_pnProjectList_Toolbars_Dock_Area_Top
        '
        Me._pnProjectList_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnProjectList_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnProjectList_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnProjectList_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnProjectList_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnProjectList_Toolbars_Dock_Area_Top.Name = "_pnProjectList_Toolbars_Dock_Area_Top"
        Me._pnProjectList_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(556, 43)
        Me._pnProjectList_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnProjectList_Toolbars_Dock_Area_Bottom
        '
        Me._pnProjectList_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnProjectList_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnProjectList_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnProjectList_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnProjectList_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 480)
        Me._pnProjectList_Toolbars_Dock_Area_Bottom.Name = "_pnProjectList_Toolbars_Dock_Area_Bottom"
        Me._pnProjectList_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(556, 0)
        Me._pnProjectList_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnProjectList_Toolbars_Dock_Area_Left
        '
        Me._pnProjectList_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnProjectList_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnProjectList_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnProjectList_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnProjectList_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 43)
        Me._pnProjectList_Toolbars_Dock_Area_Left.Name = "_pnProjectList_Toolbars_Dock_Area_Left"
        Me._pnProjectList_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 437)
        Me._pnProjectList_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnProjectList_Toolbars_Dock_Area_Right
        '
        Me._pnProjectList_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnProjectList_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnProjectList_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnProjectList_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnProjectList_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(556, 43)
        Me._pnProjectList_Toolbars_Dock_Area_Right.Name = "_pnProjectList_Toolbars_Dock_Area_Right"
        Me._pnProjectList_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 437)
        Me._pnProjectList_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ProjectCalendar
        '
        Me.ProjectCalendar.AlternateSelectTypeDay = CType(0, Infragistics.Win.UltraWinSchedule.SelectType)
        Me.ProjectCalendar.AppointmentActionsEnabled = False
        Me.ProjectCalendar.SelectTypeActivity = CType(1, Infragistics.Win.UltraWinSchedule.SelectType)
        Me.ProjectCalendar.SelectTypeDay = CType(1, Infragistics.Win.UltraWinSchedule.SelectType)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.FloatingSize = New System.Drawing.Size(558, 42)
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, LabelTool1, ButtonTool5})
        UltraToolbar1.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "main"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance4.Image = Nothing
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance4
        Appearance5.Image = Nothing
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool6.SharedPropsInternal.Caption = "Přidat"
        ButtonTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance6.Image = Nothing
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance6
        Appearance7.Image = Nothing
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool7.SharedPropsInternal.Caption = "Upravit"
        ButtonTool7.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance8.Image = Nothing
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance8
        Appearance9.Image = Nothing
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool8.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance10.Image = Nothing
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance10
        Appearance11.Image = Nothing
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool9.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool9.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        LabelTool2.SharedPropsInternal.Spring = True
        ControlContainerTool1.ControlName = "dtStart"
        ControlContainerTool1.SharedPropsInternal.Caption = "Datum od"
        Appearance12.Image = Nothing
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance12
        ButtonTool10.SharedPropsInternal.Caption = "PrevDay"
        ButtonTool10.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance13.Image = Nothing
        ButtonTool11.SharedPropsInternal.AppearancesLarge.Appearance = Appearance13
        ButtonTool11.SharedPropsInternal.Caption = "NextDay"
        ButtonTool11.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool12.SharedPropsInternal.Caption = "Dnes"
        ButtonTool12.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, LabelTool2, ControlContainerTool1, ButtonTool10, ButtonTool11, ButtonTool12})
        '
        'ctlTodayEvents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ViewDays)
        Me.Controls.Add(Me._pnProjectList_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._pnProjectList_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._pnProjectList_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._pnProjectList_Toolbars_Dock_Area_Bottom)
        Me.Name = "ctlTodayEvents"
        Me.Size = New System.Drawing.Size(556, 480)
        CType(Me.ViewDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ViewDays As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents ProjectCalendar As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents ProjectCalendarLook As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _pnProjectList_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnProjectList_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnProjectList_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnProjectList_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
