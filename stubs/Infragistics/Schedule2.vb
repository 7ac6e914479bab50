' Stand-in for Infragistics.Win.UltraWinSchedule's calendar (UltraCalendarInfo with its bound
' appointments, UltraCalendarLook) and its day, week and month views, written from what the
' project's files call. The views are list views on Windows Forms: one row per appointment of the
' days they show, in date order; a double-click opens the appointment (or a new one on the active
' day) through BeforeDisplayAppointmentDialog, Delete removes it through BeforeAppointmentRemoved.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinSchedule
    Public Enum DayDisplayStyleEnum
        AlwaysDisplay = 0 : DisplayWhenNeeded : [Default]
    End Enum
    Public Enum OwnerNavigationStyle
        [Default] = 0 : CalendarNavigatesViews : Scrollbar
    End Enum
    Public Enum ShowEditorButtons
        [Default] = 0 : Always : Never : WhenActive
    End Enum
    Public Enum TimeDisplayStyleEnum
        [Default] = 0 : None : FirstWithinMonth : Always
    End Enum
    Public Enum WeekendDisplayStyleEnum
        [Default] = 0 : NormalStyle : Compressed : Hidden
    End Enum
    Public Enum WeekHeaderDisplayStyle
        [Default] = 0 : Visible : Hidden
    End Enum
    Public Enum SelectType
        None = 0 : [Single] : Extended : SingleAutoDrag : ExtendedAutoDrag
    End Enum
    Public Enum ViewStyle
        [Default] = 0 : Standard : Office2003 : Office2007 : Office2010 : Outlook2010
    End Enum
    Public Enum TimeSlotInterval
        FiveMinutes = 5 : SixMinutes = 6 : TenMinutes = 10 : FifteenMinutes = 15 : ThirtyMinutes = 30 : SixtyMinutes = 60
    End Enum

    ''' <summary>An appointment; a bound one keeps its row's key in DataKey.</summary>
    Public Class Appointment
        Public Sub New()
        End Sub
        Public Sub New(startDateTime As Date, endDateTime As Date)
            Me.StartDateTime = startDateTime
            Me.EndDateTime = endDateTime
        End Sub
        Public Property DataKey As Object
        Public Property StartDateTime As Date
        Public Property EndDateTime As Date
        Public Property Subject As String = ""
        Public Property Description As String = ""
        Public Property AllDayEvent As Boolean
        Public Property Appearance As New Appearance
        Public Property BarColor As Color = Color.Empty
        Public Property Tag As Object
        ''' <summary>True when the appointment falls on (or spans) the given day.</summary>
        Friend Function IsOn(day As Date) As Boolean
            Dim e = If(EndDateTime < StartDateTime, StartDateTime, EndDateTime)
            Return StartDateTime.Date <= day.Date AndAlso e.Date >= day.Date
        End Function
    End Class

    ''' <summary>The appointments of one day.</summary>
    Public Class AppointmentsSubsetCollection
        Implements IEnumerable
        Private ReadOnly _items As List(Of Appointment)
        Friend Sub New(items As List(Of Appointment))
            _items = items
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Appointment
            Get
                Return _items(index)
            End Get
        End Property
        Public Function GetEnumerator() As AppointmentSubsetEnumerator
            Return New AppointmentSubsetEnumerator(_items)
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator
        End Function
    End Class
    Public Class AppointmentSubsetEnumerator
        Implements IEnumerator
        Private ReadOnly _items As List(Of Appointment)
        Private _i As Integer = -1
        Friend Sub New(items As List(Of Appointment))
            _items = items
        End Sub
        Public ReadOnly Property Current As Appointment
            Get
                Return _items(_i)
            End Get
        End Property
        Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            _i += 1
            Return _i < _items.Count
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            _i = -1
        End Sub
    End Class

    ''' <summary>A calendar day with its appointments.</summary>
    Public Class Day
        Friend Sub New(d As Date, apps As List(Of Appointment))
            [Date] = d.Date
            Appointments = New AppointmentsSubsetCollection(apps)
        End Sub
        Public ReadOnly Property [Date] As Date
        Public ReadOnly Property Appointments As AppointmentsSubsetCollection
    End Class

    Public Class AppointmentsCollection
        Inherits List(Of Appointment)
    End Class

    ''' <summary>Binds appointments to the rows of a DataTable (or DataView) by column names.</summary>
    Public Class AppointmentsDataBinding
        Friend Owner As UltraCalendarInfo
        Private _dataSource As Object
        Public Property DataKeyMember As String = ""
        Public Property StartDateTimeMember As String = ""
        Public Property EndDateTimeMember As String = ""
        Public Property SubjectMember As String = ""
        Public Property DescriptionMember As String = ""
        Public Property AllDayEventMember As String = ""
        Public Property BindingContextControl As Control
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                RefreshData()
            End Set
        End Property
        ''' <summary>Reads the appointments afresh from the data source.</summary>
        Public Sub RefreshData()
            If Owner Is Nothing Then Return
            Owner.Appointments.Clear()
            ' A DataView is read through its Table, so rows hidden by its RowFilter still become
            ' appointments, and any other kind of source gives none. The appointments are rebuilt
            ' only when DataSource is set or RefreshData is called, not when rows are edited
            ' later, and BindingContextControl is ignored.
            Dim t As DataTable = If(TypeOf _dataSource Is DataView, CType(_dataSource, DataView).Table, TryCast(_dataSource, DataTable))
            If t IsNot Nothing Then
                For Each r As DataRow In t.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    Dim a As New Appointment
                    If Has(t, DataKeyMember) Then a.DataKey = r(DataKeyMember)
                    If Has(t, StartDateTimeMember) AndAlso Not IsDBNull(r(StartDateTimeMember)) Then a.StartDateTime = CDate(r(StartDateTimeMember))
                    a.EndDateTime = a.StartDateTime
                    If Has(t, EndDateTimeMember) AndAlso Not IsDBNull(r(EndDateTimeMember)) Then a.EndDateTime = CDate(r(EndDateTimeMember))
                    If Has(t, SubjectMember) Then a.Subject = r(SubjectMember) & ""
                    If Has(t, DescriptionMember) Then a.Description = r(DescriptionMember) & ""
                    If Has(t, AllDayEventMember) AndAlso Not IsDBNull(r(AllDayEventMember)) Then a.AllDayEvent = CBool(r(AllDayEventMember))
                    Owner.Appointments.Add(a)
                Next
            End If
            Owner.OnChanged()
        End Sub
        Private Shared Function Has(t As DataTable, member As String) As Boolean
            Return Not String.IsNullOrEmpty(member) AndAlso t.Columns.Contains(member)
        End Function
    End Class
    Public Class OwnersDataBinding
        Public Property BindingContextControl As Control
    End Class

    Public Class AppointmentEventArgs : Inherits EventArgs
        Public Sub New(appointment As Appointment)
            Me.Appointment = appointment
        End Sub
        Public ReadOnly Property Appointment As Appointment
    End Class
    Public Class CancelableAppointmentEventArgs : Inherits CancelEventArgs
        Public Sub New(appointment As Appointment)
            Me.Appointment = appointment
        End Sub
        Public ReadOnly Property Appointment As Appointment
    End Class
    Public Class DisplayAppointmentDialogEventArgs : Inherits CancelEventArgs
        Public Sub New(appointment As Appointment, isExisting As Boolean)
            Me.Appointment = appointment
            IsExistingAppointment = isExisting
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property IsExistingAppointment As Boolean
    End Class
    Public Class InitializeDayEventArgs : Inherits EventArgs
        Public Sub New(day As Day)
            Me.Day = day
        End Sub
        Public ReadOnly Property Day As Day
    End Class
    Public Class AppointmentResizedEventArgs : Inherits AppointmentEventArgs
        Public Sub New(appointment As Appointment)
            MyBase.New(appointment)
        End Sub
    End Class
    Public Class AppointmentResizingEventArgs : Inherits CancelableAppointmentEventArgs
        Public Sub New(appointment As Appointment)
            MyBase.New(appointment)
        End Sub
    End Class
    Public Class AfterAppointmentsMovedEventArgs : Inherits EventArgs
        Public Sub New(appointments As IEnumerable(Of Appointment))
            Me.Appointments = appointments.ToList
        End Sub
        Public ReadOnly Property Appointments As List(Of Appointment)
    End Class
    Public Class AppointmentsDraggingEventArgs : Inherits CancelEventArgs
        Public Sub New(appointments As IEnumerable(Of Appointment))
            Me.Appointments = appointments.ToList
        End Sub
        Public ReadOnly Property Appointments As List(Of Appointment)
    End Class

    ''' <summary>The calendar: its appointments, the active day and the range of dates it allows.</summary>
    Public Class UltraCalendarInfo
        Inherits Component
        Public Event AfterInvokeAppointmentAction As EventHandler(Of AppointmentEventArgs)
        Public Event BeforeAppointmentAdded As EventHandler(Of CancelableAppointmentEventArgs)
        Public Event BeforeAppointmentRemoved As EventHandler(Of CancelableAppointmentEventArgs)
        Public Event BeforeDisplayAppointmentDialog As EventHandler(Of DisplayAppointmentDialogEventArgs)
        Public Event InitializeDay As EventHandler(Of InitializeDayEventArgs)
        ''' <summary>Raised for the views when appointments or the active day change.</summary>
        Friend Event Changed As EventHandler
        Private _activeDay As Date = Date.Today
        Public Sub New()
            DataBindingsForAppointments.Owner = Me
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public ReadOnly Property Appointments As New AppointmentsCollection
        Public ReadOnly Property DataBindingsForAppointments As New AppointmentsDataBinding
        Public ReadOnly Property DataBindingsForOwners As New OwnersDataBinding
        Public Property MinDate As Date = Date.MinValue
        Public Property MaxDate As Date = Date.MaxValue
        Public Property SelectTypeActivity As SelectType
        Public Property SelectTypeDay As SelectType
        Public Property AlternateSelectTypeDay As SelectType
        Public Property AppointmentActionsEnabled As Boolean = True
        ''' <summary>The active day; a date before MinDate activates MinDate's day.</summary>
        Public ReadOnly Property ActiveDay As Day
            Get
                Return GetDay(_activeDay)
            End Get
        End Property
        Public Function ActivateDay(d As Date) As Day
            _activeDay = If(d.Date < MinDate.Date, MinDate.Date, d.Date)
            OnChanged()
            Return ActiveDay
        End Function
        ''' <summary>The day with its appointments in start order; raises InitializeDay.</summary>
        Public Function GetDay(d As Date) As Day
            ' Each call builds a new Day from the current appointments and raises InitializeDay
            ' again, so reading ActiveDay and every view refresh run the handlers again;
            ' Infragistics keeps one Day object per date.
            Dim day As New Day(d, Appointments.Where(Function(a) a.IsOn(d)).OrderBy(Function(a) a.StartDateTime).ToList)
            RaiseEvent InitializeDay(Me, New InitializeDayEventArgs(day))
            Return day
        End Function
        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        ''' <summary>Asks to open an appointment (Nothing: a new one); without Cancel nothing more is shown.</summary>
        Friend Sub DisplayAppointmentDialog(app As Appointment)
            ' Unlike Infragistics, this opens no appointment dialog when the event is not
            ' cancelled. A new appointment starts and ends at midnight of the active day, and it
            ' is never added to Appointments.
            Dim e As New DisplayAppointmentDialogEventArgs(If(app, New Appointment(_activeDay, _activeDay)), app IsNot Nothing)
            RaiseEvent BeforeDisplayAppointmentDialog(Me, e)
            If Not e.Cancel AndAlso app IsNot Nothing Then RaiseEvent AfterInvokeAppointmentAction(Me, New AppointmentEventArgs(app))
        End Sub
        Friend Sub RemoveAppointment(app As Appointment)
            Dim e As New CancelableAppointmentEventArgs(app)
            RaiseEvent BeforeAppointmentRemoved(Me, e)
            If Not e.Cancel Then
                Appointments.Remove(app)
                OnChanged()
            End If
        End Sub
        Friend Sub AddAppointment(app As Appointment)
            Dim e As New CancelableAppointmentEventArgs(app)
            RaiseEvent BeforeAppointmentAdded(Me, e)
            If Not e.Cancel Then
                Appointments.Add(app)
                OnChanged()
            End If
        End Sub
    End Class

    ''' <summary>The look shared by the views: appointment colours are applied to the rows.</summary>
    Public Class UltraCalendarLook
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property ActiveDayAppearance As New Appearance
        Public Property AppointmentAppearance As New Appearance
        Public Property DayAppearance As New Appearance
        Public Property DayHeaderAppearance As New Appearance
        Public Property DayOfWeekHeaderAppearance As New Appearance
        Public Property WeekHeaderAppearance As New Appearance
        Public Property TodayAppearance As New Appearance
        Public Property ViewStyle As ViewStyle
    End Class

    ''' <summary>
    ''' A view of the calendar's days: a list with one row per appointment of the shown days. Each
    ''' view chooses its days (FirstDay, DayCount); the active day decides where they lie.
    ''' </summary>
    Public MustInherit Class ScheduleViewBase
        Inherits UserControl
        Implements ISupportInitialize
        Public Event AfterAppointmentResized As EventHandler(Of AppointmentEventArgs)
        Public Event AfterAppointmentsMoved As EventHandler(Of AfterAppointmentsMovedEventArgs)
        Public Event AppointmentResized As EventHandler(Of AppointmentResizedEventArgs)
        Public Event AppointmentResizing As EventHandler(Of AppointmentResizingEventArgs)
        Public Event AppointmentsDragging As EventHandler(Of AppointmentsDraggingEventArgs)
        Private _info As UltraCalendarInfo
        ''' <summary>
        ''' Appointments are shown as rows of this ListView under fixed column headers instead of
        ''' being drawn into day and time slots. Display settings such as TimeSlotInterval or
        ''' WeekendDisplayStyle therefore change nothing; only VisibleWeeks and MaximumVisibleDays
        ''' matter, through DayCount.
        ''' </summary>
        Protected ReadOnly List As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .HideSelection = False, .MultiSelect = False}
        Public Sub New()
            List.Columns.Add("Den", 140)
            List.Columns.Add("Čas", 90)
            List.Columns.Add("Předmět", 200)
            List.Columns.Add("Popis", 300)
            Controls.Add(List)
            AddHandler List.DoubleClick, Sub() OpenSelected()
            AddHandler List.MouseDoubleClick, Sub(s, e) If List.GetItemAt(e.X, e.Y) Is Nothing Then OpenNew()
            AddHandler List.KeyDown, AddressOf List_KeyDown
            AddHandler List.SelectedIndexChanged, AddressOf List_SelectedIndexChanged
        End Sub
        Public Property CalendarInfo As UltraCalendarInfo
            Get
                Return _info
            End Get
            Set(value As UltraCalendarInfo)
                If _info IsNot Nothing Then RemoveHandler _info.Changed, AddressOf Info_Changed
                _info = value
                If _info IsNot Nothing Then AddHandler _info.Changed, AddressOf Info_Changed
                ShowAppointments()
            End Set
        End Property
        Public Property CalendarLook As UltraCalendarLook
        Public Property Appearance As New Appearance
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ShowClickToAddIndicator As DefaultableBoolean
        ''' <summary>
        ''' This value is only stored. No UI elements are created, so the filter is never called.
        ''' </summary>
        Public Property CreationFilter As IUIElementCreationFilter
        ''' <summary>The rows shown: each appointment of the shown days, once, in date order.</summary>
        Public ReadOnly Property VisibleAppointments As List(Of Appointment)
            Get
                Return List.Items.Cast(Of ListViewItem).Select(Function(i) CType(i.Tag, Appointment)).ToList
            End Get
        End Property
        Protected MustOverride Function FirstDay(active As Date) As Date
        Protected MustOverride ReadOnly Property DayCount As Integer
        Private Sub Info_Changed(sender As Object, e As EventArgs)
            ShowAppointments()
        End Sub
        Protected Sub ShowAppointments()
            List.BeginUpdate()
            List.Items.Clear()
            If _info IsNot Nothing Then
                Dim shown As New HashSet(Of Appointment)
                Dim first = FirstDay(_info.ActiveDay.Date)
                For n = 0 To DayCount - 1
                    Dim day = _info.GetDay(first.AddDays(n))
                    For Each a As Appointment In day.Appointments
                        If Not shown.Add(a) Then Continue For
                        Dim it As New ListViewItem(day.Date.ToString("ddd dd.MM.yyyy")) With {.Tag = a}
                        it.SubItems.Add(If(a.AllDayEvent, "", a.StartDateTime.ToString("HH:mm") & " - " & a.EndDateTime.ToString("HH:mm")))
                        it.SubItems.Add(a.Subject)
                        it.SubItems.Add(a.Description)
                        ' Only AppointmentAppearance's back and fore colours are used, and only
                        ' when the appointment has no BarColor. The appointment's own Appearance
                        ' and the day, today and header appearances colour nothing here.
                        Dim look = If(CalendarLook IsNot Nothing, CalendarLook.AppointmentAppearance, Nothing)
                        If a.BarColor <> Color.Empty Then
                            it.BackColor = a.BarColor
                        ElseIf look IsNot Nothing AndAlso look.BackColor <> Color.Empty Then
                            it.BackColor = look.BackColor
                            If look.ForeColor <> Color.Empty Then it.ForeColor = look.ForeColor
                        End If
                        List.Items.Add(it)
                    Next
                Next
            End If
            List.EndUpdate()
        End Sub
        Private Function Selected() As Appointment
            If List.SelectedItems.Count = 0 Then Return Nothing
            Return CType(List.SelectedItems(0).Tag, Appointment)
        End Function
        Private Sub OpenSelected()
            Dim a = Selected()
            If a IsNot Nothing AndAlso _info IsNot Nothing Then _info.DisplayAppointmentDialog(a)
        End Sub
        ''' <summary>A double-click on no row asks for a new appointment on the active day.</summary>
        Public Sub OpenNew()
            If _info IsNot Nothing Then _info.DisplayAppointmentDialog(Nothing)
        End Sub
        Private Sub List_SelectedIndexChanged(sender As Object, e As EventArgs)
            ' The selected appointment's day becomes the calendar's active day (without reloading the rows).
            Dim a = Selected()
            If a IsNot Nothing AndAlso _info IsNot Nothing Then
                RemoveHandler _info.Changed, AddressOf Info_Changed
                _info.ActivateDay(a.StartDateTime)
                AddHandler _info.Changed, AddressOf Info_Changed
            End If
        End Sub
        ''' <summary>
        ''' Delete removes the selected appointment; Alt+Left/Right moves it a day back or on,
        ''' Shift+Alt+Left/Right makes it an hour shorter or longer.
        ''' </summary>
        Private Sub List_KeyDown(sender As Object, e As KeyEventArgs)
            Dim a = Selected()
            If a Is Nothing OrElse _info Is Nothing Then Return
            Dim dir = If(e.KeyCode = Keys.Right, 1, If(e.KeyCode = Keys.Left, -1, 0))
            If e.KeyCode = Keys.Delete Then
                _info.RemoveAppointment(a)
            ElseIf dir <> 0 AndAlso e.Alt AndAlso e.Shift Then
                Dim c As New AppointmentResizingEventArgs(a)
                RaiseEvent AppointmentResizing(Me, c)
                If c.Cancel Then Return
                a.EndDateTime = a.EndDateTime.AddHours(dir)
                RaiseEvent AppointmentResized(Me, New AppointmentResizedEventArgs(a))
                RaiseEvent AfterAppointmentResized(Me, New AppointmentEventArgs(a))
                ShowAppointments()
            ElseIf dir <> 0 AndAlso e.Alt Then
                ' Keyboard moves stand in for mouse dragging. The times change before
                ' AppointmentsDragging is raised, so handlers see the new start and end; a Cancel
                ' restores the old times.
                Dim start = a.StartDateTime, finish = a.EndDateTime
                a.StartDateTime = start.AddDays(dir) : a.EndDateTime = finish.AddDays(dir)
                Dim d As New AppointmentsDraggingEventArgs({a})
                RaiseEvent AppointmentsDragging(Me, d)
                If d.Cancel Then
                    a.StartDateTime = start : a.EndDateTime = finish
                Else
                    RaiseEvent AfterAppointmentsMoved(Me, New AfterAppointmentsMovedEventArgs({a}))
                End If
                ShowAppointments()
            End If
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowAppointments()
        End Sub
    End Class

    ''' <summary>The active day (and the next ones up to MaximumVisibleDays).</summary>
    Public Class UltraDayView
        Inherits ScheduleViewBase
        Public Property MaximumVisibleDays As Integer = 1
        Public Property DayTextFormat As String = ""
        Public Property ShowOwnerHeader As DefaultableBoolean
        Public Property TimeSlotInterval As TimeSlotInterval = TimeSlotInterval.ThirtyMinutes
        Protected Overrides Function FirstDay(active As Date) As Date
            Return active
        End Function
        Protected Overrides ReadOnly Property DayCount As Integer
            Get
                Return Math.Max(1, MaximumVisibleDays)
            End Get
        End Property
    End Class

    ''' <summary>The week (Monday to Sunday) of the active day.</summary>
    Public Class UltraWeekView
        Inherits ScheduleViewBase
        Protected Overrides Function FirstDay(active As Date) As Date
            ' The week always starts on Monday, regardless of culture. For a Sunday (DayOfWeek 0),
            ' (0 + 6) Mod 7 = 6, so the view starts six days earlier.
            Return active.AddDays(-((active.DayOfWeek + 6) Mod 7))
        End Function
        Protected Overrides ReadOnly Property DayCount As Integer
            Get
                Return 7
            End Get
        End Property
    End Class

    ''' <summary>VisibleWeeks weeks from the week of the active day's month's first day.</summary>
    Public Class UltraMonthViewSingle
        Inherits ScheduleViewBase
        Public Property BorderStyleDay As UIElementBorderStyle
        Public Property BorderStyleDayOfWeekHeader As UIElementBorderStyle
        Public Property DayDisplayStyle As DayDisplayStyleEnum
        Public Property OwnerNavigationStyle As OwnerNavigationStyle
        Public Property ShowEditorButtons As ShowEditorButtons
        Public Property TimeDisplayStyle As TimeDisplayStyleEnum
        Public Property VisibleWeeks As Integer = 6
        Public Property WeekendDisplayStyle As WeekendDisplayStyleEnum
        Public Property WeekHeaderDisplayStyle As WeekHeaderDisplayStyle
        Protected Overrides Function FirstDay(active As Date) As Date
            ' For a month whose 1st is a Wednesday (DayOfWeek 3), (3 + 6) Mod 7 = 2, so the view
            ' starts on the Monday two days before; with VisibleWeeks 6 it covers 42 days.
            Dim first As New Date(active.Year, active.Month, 1)
            Return first.AddDays(-((first.DayOfWeek + 6) Mod 7))
        End Function
        Protected Overrides ReadOnly Property DayCount As Integer
            Get
                Return 7 * Math.Max(1, VisibleWeeks)
            End Get
        End Property
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinSchedule.MonthViewSingle
    ''' <summary>The element of an appointment in the month view (for creation filters).</summary>
    Public Class AppointmentUIElement
        Inherits UIElement
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinEditors
    Public Enum TrackBarButtonLocation
        [Default] = 0 : Left : Right : None : Both
        BothSides
        RightOrBottom
    End Enum
    Public Enum TickmarkLocation
        [Default] = 0 : TopOrLeft : BottomOrRight : Both : None
        Inside
        BothSides = Both
        OppositeToThumb
    End Enum
    Public Enum TrackBarViewStyle
        [Default] = 0 : Standard : Office2007 : ExcelWithPercent
        Office2010
    End Enum
    Public Class TrackBarButtonSettings
        Public Property ButtonLocation As TrackBarButtonLocation
        Public Property ButtonSpacing As Integer
        Public Property ShowIncrementButtons As DefaultableBoolean
        Public Property ShowMinMaxButtons As DefaultableBoolean
    End Class
    Public Class TrackBarTickmarkSettings
        Public Property Extent As Integer
        Public Property Visible As DefaultableBoolean
        Public Property Frequency As Integer
        Public Property TrackOffset As Integer
    End Class
    Public Class TrackBarMidpointSettings
        Public Property Extent As Integer
        Public Property Location As TickmarkLocation
        Public Property Visible As DefaultableBoolean
    End Class
    ''' <summary>Track bar on a Windows Forms TrackBar: Value between MinValue and MaxValue.</summary>
    Public Class UltraTrackBar
        Inherits TrackBar
        Public Shadows Event ValueChanged As EventHandler
        Public Sub New()
            ' Ticks are turned off, and the tickmark, midpoint and button settings are only
            ' stored. No ticks, midpoint or increment buttons are drawn, whatever their values.
            TickStyle = TickStyle.None
            Maximum = 100
            AddHandler MyBase.ValueChanged, Sub(s, e) RaiseEvent ValueChanged(Me, e)
        End Sub
        Public Property MinValue As Integer
            Get
                Return Minimum
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property
        Public Property MaxValue As Integer
            Get
                Return Maximum
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property
        Public Property Appearance As New Appearance
        Public Property BackColorInternal As Color
        ''' <summary>A Windows Forms track bar takes no transparent colour: such a colour is kept out.</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A = 255 Then MyBase.BackColor = value
            End Set
        End Property
        Public ReadOnly Property ButtonSettings As New TrackBarButtonSettings
        Public ReadOnly Property MidpointSettings As New TrackBarMidpointSettings
        Public Property TickmarkSettingsMajor As New TrackBarTickmarkSettings
        Public Property TickmarkSettingsMinor As New TrackBarTickmarkSettings
        Public Property ViewStyle As TrackBarViewStyle
        Public Shadows Property Padding As Size
        Public Property ValueObject As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Me.Value = CInt(value)
            End Set
        End Property
    End Class
End Namespace
