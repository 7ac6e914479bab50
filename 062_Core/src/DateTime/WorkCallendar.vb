Namespace DateTime
Partial Public Module mdDateTime
    ''' <summary>
    ''' Pracovni dny mesice (bez sobot, nedel a svatku ze seznamu svatku): kolik jich mesic ma, kolik
    ''' jich uz uplynulo (dnesek podle casti dne) a kolik procent jich uplynulo.
    ''' </summary>
    Public Class WorkCallendar
        Public ReadOnly WorkDaysInMonth As Integer
        Public ReadOnly WorkDaysInMonthUsed As Double

        Public Sub New(ByVal Year As Integer, ByVal Month As Integer)
            Dim Today As Date = Now
            For d As Integer = 1 To Date.DaysInMonth(Year, Month)
                Dim Den As New Date(Year, Month, d)
                If Den.DayOfWeek = DayOfWeek.Saturday OrElse Den.DayOfWeek = DayOfWeek.Sunday OrElse JeSvatek(Den) Then Continue For
                WorkDaysInMonth += 1
                If Den < Today.Date Then
                    WorkDaysInMonthUsed += 1
                ElseIf Den = Today.Date Then
                    WorkDaysInMonthUsed += Today.TimeOfDay.TotalHours / 24
                End If
            Next
        End Sub

        ''' <summary>Podil uplynulych pracovnich dnu v procentech.</summary>
        Public ReadOnly Property CurrentDayPercentage As Double
            Get
                If WorkDaysInMonth = 0 Then Return 0
                Return 100 * WorkDaysInMonthUsed / WorkDaysInMonth
            End Get
        End Property
    End Class
End Module
End Namespace
