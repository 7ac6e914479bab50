' Holds one weekly time window and turns it into a concrete start/stop pair for a given moment.
' The window is a start time of day (TimeOnHour/TimeOnMinute), a duration
' (DeliveryHour/DeliveryMinute), a name, a variant name and seven per-weekday flags. The only
' constructor takes all of these, and each is then exposed as a plain read/write property with no
' checks. GetFirstValidStartStop reads the flags and picks one of three rules: every day, no day,
' or selected days. It returns a StartStop whose StopTime is the chosen start plus the duration.
' ToString and its private helper render the same state as one text line with a seven-character
' day mask.
Namespace RALMETEC

''' <summary>
''' Serializable, so every field below is part of the serialized state; adding a field of a
''' non-serializable type would break serialization of the whole object.
''' </summary>
<Serializable()> _
Public Class DeliveryTime2Customer

#Region "Constructors"

    ''' <summary>
    ''' Copies every argument through its property setter, in the order the parameters are declared.
    ''' No value is validated, so hours above 23, minutes above 59 or negative numbers are stored as
    ''' given and only take effect later through Date.AddHours/AddMinutes. The seven Boolean
    ''' parameters run Monday first through Sunday last, matching the Valid* properties.
    ''' </summary>
    Public Sub New(ByVal idDoprava As Integer, ByVal timeOnHour As Integer, ByVal timeOnMinute As Integer _
        , ByVal deliveryHour As Integer, ByVal deliveryMinute As Integer, ByVal name As String, ByVal variantName As String _
        , ByVal mo As Boolean, ByVal tu As Boolean, ByVal we As Boolean, ByVal th As Boolean _
        , ByVal fr As Boolean, ByVal sa As Boolean, ByVal su As Boolean _
        )

        Me.IDDoprava = idDoprava

        Me.TimeOnHour = timeOnHour
        Me.TimeOnMinute = timeOnMinute

        Me.DeliveryHour = deliveryHour
        Me.DeliveryMinute = deliveryMinute

        Me.Name = name
        
        Me.VariantName = variantName

        Me.ValidMonday = mo
        Me.ValidTuesday = tu
        Me.ValidWednesday = we
        Me.ValidThursday = th
        Me.ValidFriday = fr
        Me.ValidSaturday = sa
        Me.ValidSunday = su

    End Sub

#End Region

#Region "Properties"


    ''' <summary>
    ''' Defaults apply only before the constructor body runs. The constructor overwrites all of
    ''' them, so these values never survive construction; _IDDoprava starting at 1 rather than 0 has
    ''' no visible effect here.
    ''' </summary>
    Private _IDDoprava As Integer = 1
    Private _TimeOnHour As Integer = 0
    Private _TimeOnMinute As Integer = 0
    Private _DeliveryHour As Integer = 0
    Private _DeliveryMinute As Integer = 0
    Private _Name As String = String.Empty
    Private _VariantName As String = String.Empty
    Private _ValidMonday As Boolean = False
    Private _ValidTuesday As Boolean = False
    Private _ValidWednesday As Boolean = False
    Private _ValidThursday As Boolean = False
    Private _ValidFriday As Boolean = False
    Private _ValidSaturday As Boolean = False
    Private _ValidSunday As Boolean = False

    ''' <summary>
    ''' An integer identifier stored and returned unchanged; nothing in this class reads it.
    ''' </summary>
    Public Property IDDoprava() As Integer
        Get
            Return _IDDoprava
        End Get
        Set(ByVal value As Integer)
            _IDDoprava = value
        End Set
    End Property

    ''' <summary>
    ''' Hour part of the daily start time, added to midnight of the chosen day. Together with
    ''' TimeOnMinute it is also the same-day cut-off in GetFirstValidStartStop: a moment before it
    ''' still gets today, a moment at or after it moves to a later day.
    ''' </summary>
    Public Property TimeOnHour() As Integer
        Get
            Return _TimeOnHour
        End Get
        Set(ByVal value As Integer)
            _TimeOnHour = value

        End Set
    End Property

    Public Property TimeOnMinute() As Integer
        Get
            Return _TimeOnMinute
        End Get
        Set(ByVal value As Integer)
            _TimeOnMinute = value
        End Set
    End Property

    ''' <summary>
    ''' Hour part of a duration, not a clock time. GetFirstValidStartStop adds it to the chosen
    ''' start to get StopTime, so a value of 2 means two hours after the start.
    ''' </summary>
    Public Property DeliveryHour() As Integer
        Get
            Return _DeliveryHour
        End Get
        Set(ByVal value As Integer)
            _DeliveryHour = value
        End Set
    End Property

    Public Property DeliveryMinute() As Integer
        Get
            Return _DeliveryMinute
        End Get
        Set(ByVal value As Integer)
            _DeliveryMinute = value
        End Set
    End Property

    ''' <summary>
    ''' Free text that is used only as the first field of ToString.
    ''' </summary>
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    ''' <summary>
    ''' Jméno varianty
    ''' </summary>
    Public Property VariantName() As String
        Get
            Return _VariantName
        End Get
        Set(ByVal value As String)
            _VariantName = value
        End Set
    End Property

    ''' <summary>
    ''' The seven Valid* flags are the per-weekday switches read by GetFirstValidStartStop,
    ''' ValidAll, ValidNone and ValidDaysToString. With all seven true or all seven false, the
    ''' individual flags are not consulted day by day.
    ''' </summary>
    Public Property ValidMonday() As Boolean
        Get
            Return _ValidMonday
        End Get
        Set(ByVal value As Boolean)
            _ValidMonday = value
        End Set
    End Property

    Public Property ValidTuesday() As Boolean
        Get
            Return _ValidTuesday
        End Get
        Set(ByVal value As Boolean)
            _ValidTuesday = value
        End Set
    End Property

    Public Property ValidWednesday() As Boolean
        Get
            Return _ValidWednesday
        End Get
        Set(ByVal value As Boolean)
            _ValidWednesday = value
        End Set
    End Property

    Public Property ValidThursday() As Boolean
        Get
            Return _ValidThursday
        End Get
        Set(ByVal value As Boolean)
            _ValidThursday = value
        End Set
    End Property

    Public Property ValidFriday() As Boolean
        Get
            Return _ValidFriday
        End Get
        Set(ByVal value As Boolean)
            _ValidFriday = value
        End Set
    End Property

    Public Property ValidSaturday() As Boolean
        Get
            Return _ValidSaturday
        End Get
        Set(ByVal value As Boolean)
            _ValidSaturday = value
        End Set
    End Property

    Public Property ValidSunday() As Boolean
        Get
            Return _ValidSunday
        End Get
        Set(ByVal value As Boolean)
            _ValidSunday = value
        End Set
    End Property

    ''' <summary>
    ''' Declared without an As clause, so the result is returned as an Object holding a Boolean.
    ''' Callers such as the If in GetFirstValidStartStop rely on the implicit conversion back to
    ''' Boolean.
    ''' </summary>
    Public ReadOnly Property ValidAll()
        Get
            ' And on Booleans evaluates all seven operands, so every getter runs each time. The
            ' result is True only when every weekday flag is set.
            If ValidMonday And ValidTuesday And ValidWednesday And ValidThursday And ValidFriday And ValidSaturday And ValidSunday Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Same Object-typed declaration as ValidAll. It is True only when no weekday flag is set,
    ''' which GetFirstValidStartStop treats as a Monday-to-Friday rule rather than as never.
    ''' </summary>
    Public ReadOnly Property ValidNone()
        Get
            ' Each Not binds to its own flag before And combines them, so this reads as every flag
            ' false, not as not all flags true.
            If Not ValidMonday And Not ValidTuesday And Not ValidWednesday And Not ValidThursday And Not ValidFriday And Not ValidSaturday And Not ValidSunday Then
                Return True
            End If
            Return False
        End Get
    End Property


#End Region

#Region " Methods "

    ''' <summary>
    ''' Vrátí první platný interval vhodný pro doručení
    ''' </summary>
    Public Function GetFirstValidStartStop(ByVal ted As Date) As StartStop

        ' The start time is built from midnight of the given day plus whole-day offsets plus
        ' TimeOnHour and TimeOnMinute. The time of day in ted matters only for the cut-off check
        ' on the current day; any later day always starts at the configured time.
        Dim today As Date = ted.Date
        ' DayOfWeek numbers Sunday as 0 and Saturday as 6, which is why every Select below lists
        ' Sunday as Case 0 and not 7.
        Dim todayWeekDay As Integer = CInt(today.DayOfWeek)
        ' The result object is filled in by exactly one branch below; StopTime is derived from
        ' StartTime only after the branching ends.
        Dim ss As New StartStop
        ' Every-day rule: the earliest start is today if the cut-off has not passed, otherwise
        ' tomorrow.
        If Me.ValidAll Then
            ' The strict less-than means a call exactly at the cut-off already counts as late. For
            ' example, with a start of 14:30, a call at Tuesday 10:00 gives Tuesday 14:30, while a
            ' call at Tuesday 14:30 gives Wednesday 14:30.
            If ted < today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute) Then
                ss.StartTime = today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
            Else
                ' Adding one day before the hours keeps the start at the configured time of day
                ' even across a month or year end, since Date arithmetic handles the rollover.
                ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
            End If

        ElseIf Me.ValidNone Then

            ' With no flags set, Monday to Friday are used as the allowed days and the weekend is
            ' skipped. From Monday to Thursday this works like the every-day rule, because the
            ' next day is still a weekday.
            Select Case todayWeekDay
                Case 1, 2, 3, 4 'pondělí až čtvrtek
                    If ted < today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute) Then
                        ss.StartTime = today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else
                        ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    End If
                ' On Friday after the cut-off the next allowed day is Monday, three days ahead.
                ' For example, Friday 16:00 with a start of 14:30 gives Monday 14:30.
                Case 5 'pátek
                    If ted < today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute) Then
                        ss.StartTime = today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else
                        ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    End If
                ' Saturday never has a same-day start under this rule; two days ahead is Monday,
                ' whatever the time of day in ted.
                Case 6 'sobota
                    ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                ' Sunday likewise jumps straight to Monday, one day ahead, with no cut-off check.
                Case 0 'Neděle
                    ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                ' For a weekday number outside 0 to 6, only a debug message naming this method is
                ' written. StartTime then keeps whatever StartStop gave it, and StopTime is still
                ' computed from that value.
                Case Else
                    Debug.Print(String.Format("{0}: Unexpected value {1}", System.Reflection.MethodInfo.GetCurrentMethod.Name, todayWeekDay))
            End Select

        Else
            ' Selected-days rule. Each Case has the same shape: if today is allowed and the
            ' cut-off has not passed, use today. Otherwise scan forward one day at a time,
            ' starting tomorrow, and take the first allowed weekday. The offset equals the number
            ' of days from today to that weekday.
            Select Case todayWeekDay

                ' Monday (1). The inner chain tries Tuesday at +1 through Sunday at +6 and falls
                ' back to +7, which is next Monday. This fallback can only be reached when Monday
                ' is the sole allowed day.
                Case 1 'pondělí
                    If Me.ValidMonday Then
                        ' Example: only Monday and Thursday allowed, start 08:00. A call at Monday
                        ' 07:00 gives Monday 08:00. A call at Monday 09:00 skips Tuesday and
                        ' Wednesday and gives Thursday 08:00, three days ahead.
                        If ted < today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute) Then
                            ss.StartTime = today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidTuesday Then
                            ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidWednesday Then
                            ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidThursday Then
                            ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidFriday Then
                            ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSaturday Then
                            ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSunday Then
                            ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        Else
                            ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        End If
                    Else If Me.ValidTuesday Then
                        ' Today is not allowed, so no cut-off check is made. The first allowed
                        ' later day wins even if the current time is still before the configured
                        ' start.
                        ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidWednesday Then
                        ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidThursday Then
                        ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidFriday Then
                        ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidSaturday Then
                        ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidSunday Then
                        ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else
                        ' Reaching this Else would need all seven flags false, a case already
                        ' taken by the ValidNone branch. The same holds for the matching outer
                        ' Else in every Case below.
                        ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    End If
                ' Tuesday (2). Same pattern shifted by one day: Wednesday at +1 through Monday at
                ' +6, then next Tuesday at +7.
                Case 2 'úterý
                    If Me.ValidTuesday Then
                        If ted < today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute) Then
                            ss.StartTime = today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidWednesday Then
                            ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidThursday Then
                            ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidFriday Then
                            ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSaturday Then
                            ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSunday Then
                            ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidMonday Then
                            ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        Else
                            ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        End If
                    Else If Me.ValidWednesday Then
                        ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidThursday Then
                        ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidFriday Then
                        ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidSaturday Then
                        ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidSunday Then
                        ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidMonday Then
                        ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else
                        ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    End If
                ' Wednesday (3). The scan wraps past Sunday, so Monday is +5 and Tuesday is +6.
                Case 3 'středa
                    If Me.ValidWednesday Then
                        If ted < today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute) Then
                            ss.StartTime = today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidThursday Then
                            ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidFriday Then
                            ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSaturday Then
                            ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSunday Then
                            ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidMonday Then
                            ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidTuesday Then
                            ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        Else
                            ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        End If
                    Else If Me.ValidThursday Then
                        ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidFriday Then
                        ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidSaturday Then
                        ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidSunday Then
                        ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidMonday Then
                        ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidTuesday Then
                        ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else
                        ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    End If
                ' Thursday (4). Friday at +1 through Wednesday at +6; only-Thursday after the
                ' cut-off gives +7.
                Case 4 'čtvrtek
                    If Me.ValidThursday Then
                        If ted < today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute) Then
                            ss.StartTime = today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidFriday Then
                            ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSaturday Then
                            ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSunday Then
                            ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidMonday Then
                            ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidTuesday Then
                            ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidWednesday Then
                            ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        Else
                            ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        End If
                    Else If Me.ValidFriday Then
                        ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidSaturday Then
                        ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidSunday Then
                        ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidMonday Then
                        ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidTuesday Then
                        ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidWednesday Then
                        ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else
                        ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    End If

                ' Friday (5). Unlike the no-flag rule, Saturday and Sunday count here whenever
                ' their flags are set. For example, with Friday and Sunday allowed, a late call on
                ' Friday gives Sunday, two days ahead.
                Case 5 'pátek
                    If Me.ValidFriday Then
                        If ted < today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute) Then
                            ss.StartTime = today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSaturday Then
                            ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSunday Then
                            ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidMonday Then
                            ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidTuesday Then
                            ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidWednesday Then
                            ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidThursday Then
                            ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        Else
                            ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        End If
                    Else If Me.ValidSaturday Then
                        ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidSunday Then
                        ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidMonday Then
                        ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidTuesday Then
                        ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidWednesday Then
                        ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidThursday Then
                        ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else
                        ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    End If
                ' Saturday (6). Sunday at +1, Monday at +2, and so on to Friday at +6.
                Case 6 'sobota
                    If Me.ValidSaturday Then
                        If ted < today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute) Then
                            ss.StartTime = today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSunday Then
                            ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidMonday Then
                            ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidTuesday Then
                            ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidWednesday Then
                            ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidThursday Then
                            ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidFriday Then
                            ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        Else
                            ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        End If
                    Else If Me.ValidSunday Then
                        ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidMonday Then
                        ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidTuesday Then
                        ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidWednesday Then
                        ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidThursday Then
                        ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidFriday Then
                        ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else
                        ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    End If
                ' Sunday (0). The scan order runs Monday at +1 through Saturday at +6.
                Case 0 'neděle
                    If Me.ValidSunday Then
                        If ted < today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute) Then
                            ss.StartTime = today.AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidMonday Then
                            ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidTuesday Then
                            ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidWednesday Then
                            ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidThursday Then
                            ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidFriday Then
                            ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        ElseIf Me.ValidSaturday Then
                            ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        Else
                            ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                        End If
                    Else If Me.ValidMonday Then
                        ss.StartTime = today.AddDays(1).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidTuesday Then
                        ss.StartTime = today.AddDays(2).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidWednesday Then
                        ss.StartTime = today.AddDays(3).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidThursday Then
                        ss.StartTime = today.AddDays(4).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidFriday Then
                        ss.StartTime = today.AddDays(5).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else If Me.ValidSaturday Then
                        ss.StartTime = today.AddDays(6).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    Else
                        ss.StartTime = today.AddDays(7).AddHours(Me.TimeOnHour).AddMinutes(Me.TimeOnMinute)
                    End If

            End Select

        End If

        ' StopTime is the start plus the duration, so a start of 14:30 with DeliveryHour 2 and
        ' DeliveryMinute 15 gives 16:45. A long duration can end on a later calendar day than the
        ' start.
        ss.StopTime = ss.StartTime.AddHours(Me.DeliveryHour).AddMinutes(Me.DeliveryMinute)
        ' A new StartStop is created on every call; nothing in this object changes, so repeated
        ' calls with the same moment give equal results.
        Return ss
    End Function

#End Region

#Region " Overridden framework methods "

    ''' <summary>
    ''' Produces a single line of the form name / variant; day mask HH:mm - HH:mm.
    ''' </summary>
    Public Overrides Function ToString() As String

        ' The 00 format pads each number to at least two digits, so 8 and 5 become 08:05. Values
        ' of 100 or more are printed in full, not cut.
        Dim SToString As String = "{0} / {1}; {2} {3:00}:{4:00} - {5:00}:{6:00}"

        ' The second time pair is DeliveryHour and DeliveryMinute printed as given, not the
        ' computed stop time. For example, Name A, VariantName B, Monday to Friday allowed, start
        ' 08:05 and duration 2:30 give "A / B; PÚSČP-- 08:05 - 02:30".
        Return String.Format(SToString, Me.Name, Me.VariantName, Me.ValidDaysToString, Me.TimeOnHour, Me.TimeOnMinute, Me.DeliveryHour, Me.DeliveryMinute)

    End Function

    ''' <summary>
    ''' Builds a fixed seven-character mask in Monday-to-Sunday order, with a letter for an allowed
    ''' day and a dash otherwise.
    ''' </summary>
    Private Function ValidDaysToString() As String
        ' If building the mask throws, all seven days are shown as dashes, so ToString still
        ' returns a string of the usual shape.
        Try
            Dim WorkdayMark As Text.StringBuilder = New Text.StringBuilder
            ' IIf evaluates both branches and returns Object, so Append receives an Object and
            ' adds its text form.
            WorkdayMark.Append(IIf(Me.ValidMonday, "P", "-"))
            ' Letters repeat in the mask: P marks both Monday and Friday, and S marks both
            ' Wednesday and Saturday. Only the position tells them apart, so anything reading this
            ' string must go by index, not by letter.
            WorkdayMark.Append(IIf(Me.ValidTuesday, "Ú", "-"))
            WorkdayMark.Append(IIf(Me.ValidWednesday, "S", "-"))
            WorkdayMark.Append(IIf(Me.ValidThursday, "Č", "-"))
            ' Fifth position: Friday, sharing the letter P with the first position.
            WorkdayMark.Append(IIf(Me.ValidFriday, "P", "-"))
            WorkdayMark.Append(IIf(Me.ValidSaturday, "S", "-"))
            WorkdayMark.Append(IIf(Me.ValidSunday, "N", "-"))
            Return WorkdayMark.ToString
        Catch ex As Exception
            ' The fallback keeps the same width of seven characters as the normal mask.
            Return "-------"
        End Try
    End Function


#End Region


End Class

End Namespace
