' Holds one weekly delivery-window rule and turns it into a concrete start/stop pair for a given
' moment. The rule has a start time of day, a delivery duration, a set of valid weekdays and the
' identifiers it belongs to. GetFirstValidStartStop uses ValidAll and ValidNone to choose one of
' three schedules: every day, a Monday-to-Friday fallback when no day is marked, or a forward scan
' over the marked days. The stop time is always the start plus the delivery hours and minutes.
' ToString and ValidDaysToString render the rule as text, with the layout chosen by IDTyp. The
' object keeps no state beyond its properties, so its members can be called in any order.
Namespace RALMETEC
    ''' <summary>
    ''' Marked serializable so instances can be stored or passed by the .NET serializers; every
    ''' property is a plain auto-property, so each one is part of the serialized state.
    ''' </summary>
    <Serializable()> _
    Public Class DeliveryTime
        ''' <summary>
        ''' Picks the text layout in ToString. It is compared against the Branch and Supplier
        ''' members of DeliveryTerms.Enums.DeliveryTimeTypes, and any other value gives the
        ''' error-style text. It plays no part in computing start and stop times.
        ''' </summary>
        Property IDTyp As Integer = 1
        ''' <summary>
        ''' -1 is only the initial value. Property initializers run before the constructor body, and
        ''' the only constructor then overwrites every one of them, so these defaults never survive
        ''' construction.
        ''' </summary>
        Property IDStredisko As Integer = -1
        Property IDDodavatel As Integer = -1
        ''' <summary>
        ''' Start time of day as an hour and a minute. GetFirstValidStartStop adds both to midnight
        ''' of the chosen day with AddHours and AddMinutes, so values above 23 or 59 roll into the
        ''' following day rather than failing.
        ''' </summary>
        Property TimeFromHour As Integer = 0
        Property TimeFromMinute As Integer = 0
        ''' <summary>
        ''' A duration, not a clock time. GetFirstValidStartStop adds these to the start to get the
        ''' stop, so start 14:30 with 2 and 15 gives a stop of 16:45. ToString still prints them in
        ''' the same HH:MM form as the start.
        ''' </summary>
        Property DeliveryHour As Integer = 0
        Property DeliveryMinute As Integer = 0
        ''' <summary>
        ''' One flag per weekday. ValidAll and ValidNone summarise them. GetFirstValidStartStop
        ''' scans them in calendar order starting from the day after the given date, wrapping from
        ''' Sunday to Monday.
        ''' </summary>
        Property ValidMonday As Boolean = False
        Property ValidTuesday As Boolean = False
        Property ValidWednesday As Boolean = False
        Property ValidThursday As Boolean = False
        Property ValidFriday As Boolean = False
        Property ValidSaturday As Boolean = False
        Property ValidSunday As Boolean = False
        ''' <summary>
        ''' Printed after IDDodavatel, joined by an underscore, in the supplier form of ToString. It
        ''' is not used in any time calculation.
        ''' </summary>
        Property IDDodavatelPobocka As Integer = -1
        ''' <summary>
        ''' Sets every property by position. The seven Boolean flags go Monday through Sunday in
        ''' that order, so swapping two arguments silently moves a valid day. No range checks are
        ''' made on the hours or minutes.
        ''' </summary>
        Sub New(idTyp As Integer, _
                idStredisko As Integer, _
                idDodavatel As Integer, _
                timeFromHour As Integer, _
                timeFromMinute As Integer, _
                deliveryHour As Integer, _
                deliveryMinute As Integer, _
                mo As Boolean, _
                tu As Boolean, _
                we As Boolean, _
                th As Boolean, _
                fr As Boolean, _
                sa As Boolean, _
                su As Boolean, _
                idDodavatelPobocka As Integer)
            Me.IDTyp = idTyp
            Me.IDStredisko = idStredisko
            Me.IDDodavatel = idDodavatel
            Me.TimeFromHour = timeFromHour
            Me.TimeFromMinute = timeFromMinute
            Me.DeliveryHour = deliveryHour
            Me.DeliveryMinute = deliveryMinute
            Me.ValidMonday = mo
            Me.ValidTuesday = tu
            Me.ValidWednesday = we
            Me.ValidThursday = th
            Me.ValidFriday = fr
            Me.ValidSaturday = sa
            Me.ValidSunday = su
            Me.IDDodavatelPobocka = idDodavatelPobocka
        End Sub
        ''' <summary>
        ''' True only when all seven flags are set. GetFirstValidStartStop then ignores the weekday
        ''' and chooses today or tomorrow by time alone.
        ''' </summary>
        ReadOnly Property ValidAll As Boolean
            Get
                ' The non-short-circuit And evaluates all seven flags every time; the result is
                ' the same as AndAlso because each operand is a plain Boolean property.
                If Me.ValidMonday And Me.ValidTuesday And Me.ValidWednesday And _
                    Me.ValidThursday And Me.ValidFriday And Me.ValidSaturday And Me.ValidSunday Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property
        ''' <summary>
        ''' True when no flag is set. GetFirstValidStartStop does not treat this as "never"; it
        ''' falls back to a Monday-to-Friday schedule, so a rule with no days still produces a start
        ''' time.
        ''' </summary>
        ReadOnly Property ValidNone As Boolean
            Get
                If Not Me.ValidMonday And Not Me.ValidTuesday And Not Me.ValidWednesday And _
                    Not Me.ValidThursday And Not Me.ValidFriday And Not Me.ValidSaturday And Not Me.ValidSunday Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property
        ''' <summary>
        ''' Returns the first window whose start lies after the moment ted. Each start is midnight
        ''' of the chosen day plus TimeFromHour and TimeFromMinute. Today counts only while ted is
        ''' strictly earlier than that start, so a ted exactly at the start time moves on to a later
        ''' day. Every branch below sets StartTime, and the stop is derived from it at the end.
        ''' </summary>
        Function GetFirstValidStartStop(ted As Date) As StartStop
            Dim den As Integer
            ' Midnight of ted's day. Every candidate start is built from this base, while the
            ' comparisons use the full ted including its time of day.
            Dim dat As Date = ted.Date
            ' Stored as the DayOfWeek number, with Sunday as 0 and Saturday as 6, and matched
            ' against DayOfWeek members below.
            den = dat.DayOfWeek
            Dim ret As New StartStop
            '-----------specialni pripady:
            If Me.ValidAll Then
                If ted < dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute) Then
                    ret.StartTime = dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                Else
                    ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                End If
            Else
                If Me.ValidNone Then
                    ' No day is marked, so the rule behaves as a Monday-to-Friday schedule. Monday
                    ' to Thursday may roll to the next day, which is again a weekday.
                    Select Case den
                        Case DayOfWeek.Monday, DayOfWeek.Tuesday, DayOfWeek.Wednesday, DayOfWeek.Thursday
                            If ted < dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute) Then
                                ret.StartTime = dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                            Else
                                ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                            End If
                        ' After Friday's start time has passed, the next weekday is Monday, three
                        ' days ahead.
                        Case DayOfWeek.Friday
                            If ted < dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute) Then
                                ret.StartTime = dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                            Else
                                ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                            End If
                        ' Weekend days skip the time check entirely and go straight to Monday: two
                        ' days ahead from Saturday, one from Sunday.
                        Case DayOfWeek.Saturday
                            ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                        Case DayOfWeek.Sunday
                            ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                    End Select
                Else
                    '----------obecny pripad:
                    Select Case den
                        ' General case. If today is valid and its start time is still ahead, start
                        ' today. Otherwise take the first valid day among the following six, in
                        ' calendar order and wrapping past Sunday, at an offset of 1 to 6 days.
                        ' Each weekday case below repeats this pattern, with the scan rotated to
                        ' begin at the next day.
                        Case DayOfWeek.Monday
                            If Me.ValidMonday Then
                                If ted < dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute) Then
                                    ret.StartTime = dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    If Me.ValidTuesday Then
                                        ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidWednesday Then
                                        ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidThursday Then
                                        ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidFriday Then
                                        ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidSaturday Then
                                        ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidSunday Then
                                        ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    Else
                                        ' Reached when Monday is the only valid day and its start
                                        ' has passed, which gives next Monday at the start time.
                                        ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    End If
                                End If
                            Else
                                ' Today is not valid, so the scan starts tomorrow. At least one
                                ' other day is set here, because a rule with no days at all was
                                ' already handled by the ValidNone branch.
                                If Me.ValidTuesday Then 'druhy den je utery
                                    ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidWednesday Then
                                    ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidThursday Then
                                    ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidFriday Then
                                    ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidSaturday Then
                                    ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidSunday Then
                                    ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                End If
                            End If
                        ' Worked example: only Monday and Friday are set, TimeFrom is 08:00 and
                        ' ted is Tuesday 10:00. Tuesday is not valid and neither are Wednesday or
                        ' Thursday; Friday is, so the start is dat plus 3 days at 08:00.
                        Case DayOfWeek.Tuesday
                            If Me.ValidTuesday Then
                                If ted < dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute) Then
                                    ret.StartTime = dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    If Me.ValidWednesday Then
                                        ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidThursday Then
                                        ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidFriday Then
                                        ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidSaturday Then
                                        ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidSunday Then
                                        ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidMonday Then
                                        ' The scan has wrapped past Sunday: Monday is six days
                                        ' after Tuesday.
                                        ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    Else
                                        ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    End If
                                End If
                            Else
                                If Me.ValidWednesday Then 'druhy den je streda
                                    ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidThursday Then
                                    ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidFriday Then
                                    ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidSaturday Then
                                    ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidSunday Then
                                    ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidMonday Then
                                    ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                End If
                            End If
                        ' Worked example: Wednesday and Saturday are set, TimeFrom is 06:00 and
                        ' ted is Wednesday 07:00. Today is valid, but 07:00 is not before 06:00,
                        ' so the scan runs Thursday and Friday and finds Saturday at offset 3.
                        Case DayOfWeek.Wednesday
                            If Me.ValidWednesday Then
                                If ted < dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute) Then
                                    ret.StartTime = dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    If Me.ValidThursday Then
                                        ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidFriday Then
                                        ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidSaturday Then
                                        ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidSunday Then
                                        ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidMonday Then
                                        ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidTuesday Then
                                        ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    Else
                                        ' Wednesday alone is valid and its start has passed, so
                                        ' the start falls on the same weekday one week later.
                                        ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    End If
                                End If
                            Else
                                If Me.ValidThursday Then 'druhy den je stvrtok
                                    ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidFriday Then
                                    ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidSaturday Then
                                    ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidSunday Then
                                    ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidMonday Then
                                    ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidTuesday Then
                                    ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                End If
                            End If
                        ' The same rotation starts at Friday, and each offset is the number of
                        ' days from Thursday; for example, Monday is 4.
                        Case DayOfWeek.Thursday
                            If Me.ValidThursday Then
                                If ted < dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute) Then
                                    ret.StartTime = dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    If Me.ValidFriday Then
                                        ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidSaturday Then
                                        ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidSunday Then
                                        ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidMonday Then
                                        ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidTuesday Then
                                        ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidWednesday Then
                                        ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    Else
                                        ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    End If
                                End If
                            Else
                                If Me.ValidFriday Then 'druhy den je piatok
                                    ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidSaturday Then
                                    ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidSunday Then
                                    ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidMonday Then
                                    ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidTuesday Then
                                    ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidWednesday Then
                                    ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                End If
                            End If
                        ' Worked example: only Monday is set and ted is Friday 16:00. Friday is
                        ' not valid, so the scan passes Saturday and Sunday and lands on Monday at
                        ' offset 3.
                        Case DayOfWeek.Friday
                            If Me.ValidFriday Then
                                If ted < dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute) Then
                                    ret.StartTime = dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    If Me.ValidSaturday Then
                                        ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidSunday Then
                                        ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidMonday Then
                                        ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidTuesday Then
                                        ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidWednesday Then
                                        ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidThursday Then
                                        ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    Else
                                        ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    End If
                                End If
                            Else
                                If Me.ValidSaturday Then 'druhy den je sobota
                                    ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidSunday Then
                                    ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidMonday Then
                                    ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidTuesday Then
                                    ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidWednesday Then
                                    ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidThursday Then
                                    ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                End If
                            End If
                        ' Saturday's scan starts on Sunday, so any weekday start is 2 to 6 days
                        ' ahead.
                        Case DayOfWeek.Saturday
                            If Me.ValidSaturday Then
                                If ted < dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute) Then
                                    ret.StartTime = dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    If Me.ValidSunday Then
                                        ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidMonday Then
                                        ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidTuesday Then
                                        ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidWednesday Then
                                        ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidThursday Then
                                        ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidFriday Then
                                        ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    Else
                                        ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    End If
                                End If
                            Else
                                If Me.ValidSunday Then 'druhy den je nedela
                                    ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidMonday Then
                                    ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidTuesday Then
                                    ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidWednesday Then
                                    ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidThursday Then
                                    ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidFriday Then
                                    ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                End If
                            End If
                        ' Sunday is 0 in DayOfWeek, but the scan still runs Monday to Saturday at
                        ' offsets 1 to 6, so the enum numbering does not affect the result.
                        Case DayOfWeek.Sunday
                            If Me.ValidSunday Then
                                If ted < dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute) Then
                                    ret.StartTime = dat.AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    If Me.ValidMonday Then
                                        ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidTuesday Then
                                        ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidWednesday Then
                                        ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidThursday Then
                                        ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidFriday Then
                                        ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    ElseIf Me.ValidSaturday Then
                                        ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    Else
                                        ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                    End If
                                End If
                            Else
                                If Me.ValidMonday Then 'druhy den je pondelok
                                    ret.StartTime = dat.AddDays(1).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidTuesday Then
                                    ret.StartTime = dat.AddDays(2).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidWednesday Then
                                    ret.StartTime = dat.AddDays(3).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidThursday Then
                                    ret.StartTime = dat.AddDays(4).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidFriday Then
                                    ret.StartTime = dat.AddDays(5).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                ElseIf Me.ValidSaturday Then
                                    ret.StartTime = dat.AddDays(6).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                Else
                                    ret.StartTime = dat.AddDays(7).AddHours(Me.TimeFromHour).AddMinutes(Me.TimeFromMinute)
                                End If
                            End If
                    End Select
                End If
            End If
            ' The stop is the chosen start plus the DeliveryHour/DeliveryMinute duration, so a
            ' window can cross midnight. For example, a start of 22:00 with 3 hours gives a stop
            ' of 01:00 the next day.
            ret.StopTime = ret.StartTime.AddHours(Me.DeliveryHour).AddMinutes(Me.DeliveryMinute)
            Return ret
        End Function

        ''' <summary>
        ''' Text form of the rule. IDTyp picks the layout and ValidDaysToString supplies the days.
        ''' Both times use the 00 format, so an hour of 7 and a minute of 5 print as 07:05.
        ''' </summary>
        Public Overrides Function ToString() As String
            ' The Branch layout prints IDStredisko and IDDodavatel, both under the same
            ' "stredisko" label.
            If IDTyp = Val(DeliveryTerms.Enums.DeliveryTimeTypes.Branch) Then
                Return String.Format("stredisko:{0}, stredisko:{1}: {2} {3:00}:{4:00} - {5:00}:{6:00}", _
                                     Me.IDStredisko, Me.IDDodavatel, Me.ValidDaysToString, Me.TimeFromHour, Me.TimeFromMinute, Me.DeliveryHour, Me.DeliveryMinute)
            ElseIf IDTyp = Val(DeliveryTerms.Enums.DeliveryTimeTypes.Supplier) Then
                ' The Supplier layout prints IDDodavatel and IDDodavatelPobocka joined by an
                ' underscore.
                Return String.Format("dodavatel:{0}_{1}; {2} {3:00}:{4:00} - {5:00}:{6:00}", _
                                     Me.IDDodavatel, Me.IDDodavatelPobocka, Me.ValidDaysToString, Me.TimeFromHour, Me.TimeFromMinute, Me.DeliveryHour, Me.DeliveryMinute)
            Else
                ' Any other IDTyp gives only the type number, with no times or days.
                Return String.Format("spatny typ:{0}", IDTyp)
            End If
        End Function
        ''' <summary>
        ''' Builds seven characters, Monday to Sunday: a letter for a valid day and a dash
        ''' otherwise. Monday and Friday share one letter, as do Wednesday and Saturday, so only the
        ''' position tells them apart. For example, Monday, Wednesday and Friday set gives P-S-P--.
        ''' </summary>
        Private Function ValidDaysToString() As String
            Try
                Dim str As New Text.StringBuilder
                str.Append(IIf(Me.ValidMonday, "P", "-"))
                str.Append(IIf(Me.ValidTuesday, "Ú", "-"))
                str.Append(IIf(Me.ValidWednesday, "S", "-"))
                str.Append(IIf(Me.ValidThursday, "Č", "-"))
                str.Append(IIf(Me.ValidFriday, "P", "-"))
                str.Append(IIf(Me.ValidSaturday, "S", "-"))
                str.Append(IIf(Me.ValidSunday, "N", "-"))
                Return str.ToString
            Catch ex As Exception
                ' If anything throws while the text is built, the result is seven dashes, the same
                ' text a rule with no valid days produces.
                Return "-------"
            End Try
        End Function
    End Class
End Namespace
