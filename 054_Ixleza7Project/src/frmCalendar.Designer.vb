<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalendar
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
        Dim Appearance1_6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2_3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3_0 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4_7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5_4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataColumn14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim DataColumn21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("StateImage")
        Dim DataColumn15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("EventName")
        Dim DataColumn16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("EventDesc")
        Dim DataColumn17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PartnerName")
        Dim DataColumn18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("GroupName")
        Dim DataColumn19 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DateFinish")
        Dim DataColumn20 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DateStart")
        Dim DataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim DataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("EventName")
        Dim DataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("EventDesc")
        Dim DataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PartnerName")
        Dim DataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("GroupName")
        Dim DataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DateFinish")
        Dim DataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DateStart")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalendar))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlTaskPreview1 = New Ixleza._7.Project.ctlTaskPreview()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlEventsList1 = New Ixleza._7.Project.ctlTodayEvents()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ViewMonth = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
        Me.ProjectCalendar = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.ProjectCalendarLook = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ViewWeek = New Infragistics.Win.UltraWinSchedule.UltraWeekView()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ViewDays = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.UltraDataSource3 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraDataSource2 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ITab1 = New Ixleza.Controls.ITab()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.ITab2 = New Ixleza.Controls.ITab()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.IFormButton1 = New Ixleza.Controls.IFormButton()
        Me.UltraTabPageControl1.SuspendLayout
        Me.UltraTabPageControl2.SuspendLayout
        Me.UltraTabPageControl3.SuspendLayout
        CType(Me.ViewMonth,System.ComponentModel.ISupportInitialize).BeginInit
        Me.UltraTabPageControl7.SuspendLayout
        CType(Me.ViewWeek,System.ComponentModel.ISupportInitialize).BeginInit
        Me.UltraTabPageControl8.SuspendLayout
        CType(Me.ViewDays,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.UltraDataSource3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.UltraDataSource1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.UltraDataSource2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel5.SuspendLayout
        CType(Me.ITab1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.ITab1.SuspendLayout
        CType(Me.ITab2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.ITab2.SuspendLayout
        Me.SuspendLayout
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlTaskPreview1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(423, 475)
        '
        'CtlTaskPreview1
        '
        Me.CtlTaskPreview1.AutoScroll = true
        Me.CtlTaskPreview1.AutoScrollMargin = New System.Drawing.Size(0, 10)
        Me.CtlTaskPreview1.BackColor = System.Drawing.Color.White
        Me.CtlTaskPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTaskPreview1.Location = New System.Drawing.Point(0, 0)
        Me.CtlTaskPreview1.MinimumSize = New System.Drawing.Size(460, 0)
        Me.CtlTaskPreview1.Name = "CtlTaskPreview1"
        Me.CtlTaskPreview1.Size = New System.Drawing.Size(460, 475)
        Me.CtlTaskPreview1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlEventsList1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(423, 475)
        '
        'CtlEventsList1
        '
        Me.CtlEventsList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlEventsList1.Location = New System.Drawing.Point(0, 0)
        Me.CtlEventsList1.Name = "CtlEventsList1"
        Me.CtlEventsList1.Size = New System.Drawing.Size(423, 475)
        Me.CtlEventsList1.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.ViewMonth)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(712, 475)
        '
        'ViewMonth
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.ViewMonth.Appearance = Appearance1
        Me.ViewMonth.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ViewMonth.BorderStyleDay = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ViewMonth.BorderStyleDayOfWeekHeader = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ViewMonth.CalendarInfo = Me.ProjectCalendar
        Me.ViewMonth.CalendarLook = Me.ProjectCalendarLook
        Me.ViewMonth.DayDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum.AlwaysDisplay
        Me.ViewMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewMonth.Location = New System.Drawing.Point(0, 0)
        Me.ViewMonth.Name = "ViewMonth"
        Me.ViewMonth.OwnerNavigationStyle = Infragistics.Win.UltraWinSchedule.OwnerNavigationStyle.CalendarNavigatesViews
        Me.ViewMonth.ShowClickToAddIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.ViewMonth.ShowEditorButtons = Infragistics.Win.UltraWinSchedule.ShowEditorButtons.Never
        Me.ViewMonth.Size = New System.Drawing.Size(712, 475)
        Me.ViewMonth.TabIndex = 2
        Me.ViewMonth.TimeDisplayStyle = Infragistics.Win.UltraWinSchedule.TimeDisplayStyleEnum.FirstWithinMonth
        Me.ViewMonth.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ViewMonth.VisibleWeeks = 6
        Me.ViewMonth.WeekendDisplayStyle = Infragistics.Win.UltraWinSchedule.WeekendDisplayStyleEnum.NormalStyle
        Me.ViewMonth.WeekHeaderDisplayStyle = Infragistics.Win.UltraWinSchedule.WeekHeaderDisplayStyle.Visible
        '
        'ProjectCalendar
        '
        Me.ProjectCalendar.DataBindingsForAppointments.BindingContextControl = Me
        Me.ProjectCalendar.DataBindingsForOwners.BindingContextControl = Me
        Me.ProjectCalendar.SelectTypeActivity = Infragistics.Win.UltraWinSchedule.SelectType.[Single]
        Me.ProjectCalendar.SelectTypeDay = Infragistics.Win.UltraWinSchedule.SelectType.[Single]
        '
        'ProjectCalendarLook
        '
        Appearance1_6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance1_6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Appearance1_6.BorderColor2 = System.Drawing.Color.LightGoldenrodYellow
        Appearance1_6.FontData.BoldAsString = "False"
        Appearance1_6.ForeColor = System.Drawing.Color.Black
        Me.ProjectCalendarLook.ActiveDayAppearance = Appearance1_6
        Appearance2_3.BackColor = System.Drawing.Color.Crimson
        Appearance2_3.BackColor2 = System.Drawing.Color.Gold
        Appearance2_3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2_3.ForeColor = System.Drawing.Color.White
        Me.ProjectCalendarLook.AppointmentAppearance = Appearance2_3
        Appearance3_0.BorderColor = System.Drawing.Color.Silver
        Me.ProjectCalendarLook.DayAppearance = Appearance3_0
        Appearance4_7.BackColor = System.Drawing.Color.Gainsboro
        Appearance4_7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4_7.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance4_7.BorderColor = System.Drawing.Color.Silver
        Appearance4_7.FontData.BoldAsString = "False"
        Appearance4_7.ForeColor = System.Drawing.Color.DimGray
        Me.ProjectCalendarLook.DayHeaderAppearance = Appearance4_7
        Appearance5_4.BackColor = System.Drawing.Color.White
        Appearance5_4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Appearance5_4.ForeColor = System.Drawing.Color.Black
        Me.ProjectCalendarLook.DayOfWeekHeaderAppearance = Appearance5_4
        Me.ProjectCalendarLook.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2010
        Appearance6_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Appearance6_1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance6_1.BorderColor = System.Drawing.Color.Silver
        Appearance6_1.ForeColor = System.Drawing.Color.Gray
        Me.ProjectCalendarLook.WeekHeaderAppearance = Appearance6_1
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.ViewWeek)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(712, 475)
        '
        'ViewWeek
        '
        Me.ViewWeek.BorderStyle = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.ViewWeek.CalendarInfo = Me.ProjectCalendar
        Me.ViewWeek.CalendarLook = Me.ProjectCalendarLook
        Me.ViewWeek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewWeek.Location = New System.Drawing.Point(0, 0)
        Me.ViewWeek.Name = "ViewWeek"
        Me.ViewWeek.Size = New System.Drawing.Size(712, 475)
        Me.ViewWeek.TabIndex = 0
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.ViewDays)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(712, 475)
        '
        'ViewDays
        '
        Me.ViewDays.CalendarInfo = Me.ProjectCalendar
        Me.ViewDays.CalendarLook = Me.ProjectCalendarLook
        Me.ViewDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewDays.Location = New System.Drawing.Point(0, 0)
        Me.ViewDays.Name = "ViewDays"
        Me.ViewDays.ShowOwnerHeader = Infragistics.Win.DefaultableBoolean.[True]
        Me.ViewDays.Size = New System.Drawing.Size(712, 475)
        Me.ViewDays.TabIndex = 1
        Me.ViewDays.Text = "UltraDayView1"
        Me.ViewDays.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.SixtyMinutes
        '
        'UltraDataSource3
        '
        DataColumn19.DataType = GetType(Date)
        DataColumn20.DataType = GetType(Date)
        Me.UltraDataSource3.Band.Columns.AddRange(New Object() {DataColumn14, DataColumn21, DataColumn15, DataColumn16, DataColumn17, DataColumn18, DataColumn19, DataColumn20})
        '
        'UltraDataSource2
        '
        DataColumn6.DataType = GetType(Date)
        DataColumn7.DataType = GetType(Date)
        Me.UltraDataSource2.Band.Columns.AddRange(New Object() {DataColumn1, DataColumn2, DataColumn3, DataColumn4, DataColumn5, DataColumn6, DataColumn7})
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ITab1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(718, 35)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(423, 510)
        Me.Panel5.TabIndex = 2
        '
        'ITab1
        '
        Appearance13.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance13.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance13.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.ITab1.ActiveTabAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance14.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance14.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance14.FontData.Name = "Calibri"
        Appearance14.FontData.SizeInPoints = 9!
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ITab1.Appearance = Appearance14
        Me.ITab1.AutoTranslate = true
        Me.ITab1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITab1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance15.BorderColor = System.Drawing.Color.Transparent
        Appearance15.BorderColor2 = System.Drawing.Color.Transparent
        Appearance15.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ITab1.HotTrackAppearance = Appearance15
        Me.ITab1.ImageSize = New System.Drawing.Size(38, 16)
        Me.ITab1.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab1.Location = New System.Drawing.Point(0, 0)
        Me.ITab1.Name = "ITab1"
        Appearance16.BackColor = System.Drawing.Color.Gainsboro
        Appearance16.BorderColor = System.Drawing.Color.Transparent
        Appearance16.BorderColor2 = System.Drawing.Color.Transparent
        Appearance16.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance16.FontData.BoldAsString = "False"
        Me.ITab1.SelectedTabAppearance = Appearance16
        Me.ITab1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITab1.Size = New System.Drawing.Size(423, 510)
        Me.ITab1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Button
        Me.ITab1.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITab1.TabHeaderAreaAppearance = Appearance17
        Me.ITab1.TabIndex = 0
        Me.ITab1.TabPadding = New System.Drawing.Size(10, 8)
        Me.ITab1.TabPageMargins.Bottom = 0
        Me.ITab1.TabPageMargins.Left = 0
        Me.ITab1.TabPageMargins.Right = 0
        Me.ITab1.TabPageMargins.Top = 1
        UltraTab1.Key = "Preview"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Náhled položky"
        UltraTab2.Key = "ItemsList"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Výpis položek"
        Me.ITab1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.ITab1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.ITab1.UseAppStyling = false
        Me.ITab1.UseOsThemes = false
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(423, 475)
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.IFormSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.IFormSplitter1.Location = New System.Drawing.Point(712, 35)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 320
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 510)
        Me.IFormSplitter1.TabIndex = 3
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = true
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"),System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 12, 20, 10, 41, 47, 724)
        Me.IFormMainBar1.DateTo = New Date(2015, 12, 20, 10, 41, 47, 724)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.StartsFrom
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = true
        Me.IFormMainBar1.FilterDateTo = true
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(1141, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Today
        Me.IFormMainBar1.TabIndex = 1
        Me.IFormMainBar1.Text = "Kalendář"
        Me.IFormMainBar1.ViewDateSelector = false
        Me.IFormMainBar1.ViewDateSelectorTo = false
        Me.IFormMainBar1.ViewGridLayoutButton = false
        Me.IFormMainBar1.ViewSearchField = false
        Me.IFormMainBar1.ViewShowButton = false
        Me.IFormMainBar1.ViewToolBox = false
        '
        'ITab2
        '
        Appearance7.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance7.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance7.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.ITab2.ActiveTabAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance8.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance8.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance8.FontData.Name = "Calibri"
        Appearance8.FontData.SizeInPoints = 9!
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ITab2.Appearance = Appearance8
        Me.ITab2.AutoTranslate = true
        Me.ITab2.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.ITab2.Controls.Add(Me.UltraTabPageControl3)
        Me.ITab2.Controls.Add(Me.UltraTabPageControl7)
        Me.ITab2.Controls.Add(Me.UltraTabPageControl8)
        Me.ITab2.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor2 = System.Drawing.Color.Transparent
        Appearance9.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ITab2.HotTrackAppearance = Appearance9
        Me.ITab2.ImageSize = New System.Drawing.Size(38, 16)
        Me.ITab2.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab2.Location = New System.Drawing.Point(0, 35)
        Me.ITab2.Name = "ITab2"
        Appearance10.BackColor = System.Drawing.Color.Gainsboro
        Appearance10.BorderColor = System.Drawing.Color.Transparent
        Appearance10.BorderColor2 = System.Drawing.Color.Transparent
        Appearance10.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance10.FontData.BoldAsString = "False"
        Me.ITab2.SelectedTabAppearance = Appearance10
        Me.ITab2.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.ITab2.Size = New System.Drawing.Size(712, 510)
        Me.ITab2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Button
        Me.ITab2.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.Borland
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITab2.TabHeaderAreaAppearance = Appearance11
        Me.ITab2.TabIndex = 4
        Me.ITab2.TabPadding = New System.Drawing.Size(10, 8)
        Me.ITab2.TabPageMargins.Bottom = 0
        Me.ITab2.TabPageMargins.Left = 0
        Me.ITab2.TabPageMargins.Right = 0
        Me.ITab2.TabPageMargins.Top = 1
        UltraTab3.Key = "MonthView"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Měsíc"
        UltraTab4.Key = "WeekView"
        UltraTab4.TabPage = Me.UltraTabPageControl7
        UltraTab4.Text = "Týden"
        UltraTab5.Key = "DayView"
        UltraTab5.TabPage = Me.UltraTabPageControl8
        UltraTab5.Text = "Den"
        Me.ITab2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab5})
        Me.ITab2.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.ITab2.UseAppStyling = false
        Me.ITab2.UseOsThemes = false
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(712, 475)
        '
        'IFormButton1
        '
        Me.IFormButton1.AutoTranslate = true
        Me.IFormButton1.BackColor = System.Drawing.Color.Transparent
        Me.IFormButton1.ColorModel = Ixleza.Controls.IFormButton.ColorModels.[Default]
        Me.IFormButton1.Image = Nothing
        Me.IFormButton1.Location = New System.Drawing.Point(308, 1)
        Me.IFormButton1.Name = "IFormButton1"
        Me.IFormButton1.Size = New System.Drawing.Size(84, 28)
        Me.IFormButton1.TabIndex = 5
        Me.IFormButton1.Text = "IFormButton1"
        '
        'frmCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1141, 545)
        Me.Controls.Add(Me.IFormButton1)
        Me.Controls.Add(Me.ITab2)
        Me.Controls.Add(Me.IFormSplitter1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmCalendar"
        Me.Text = "Kalendář událostí"
        Me.UltraTabPageControl1.ResumeLayout(false)
        Me.UltraTabPageControl2.ResumeLayout(false)
        Me.UltraTabPageControl3.ResumeLayout(false)
        CType(Me.ViewMonth,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraTabPageControl7.ResumeLayout(false)
        CType(Me.ViewWeek,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraTabPageControl8.ResumeLayout(false)
        CType(Me.ViewDays,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraDataSource3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraDataSource1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraDataSource2,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel5.ResumeLayout(false)
        CType(Me.ITab1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ITab1.ResumeLayout(false)
        CType(Me.ITab2,System.ComponentModel.ISupportInitialize).EndInit
        Me.ITab2.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents ViewWeek As Infragistics.Win.UltraWinSchedule.UltraWeekView
    Friend WithEvents ProjectCalendar As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents ViewDays As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents ViewMonth As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents ProjectCalendarLook As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource2 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource3 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ITab1 As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ITab2 As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlTaskPreview1 As ctlTaskPreview
    Friend WithEvents CtlEventsList1 As ctlTodayEvents
    Friend WithEvents IFormButton1 As Ixleza.Controls.IFormButton
End Class
