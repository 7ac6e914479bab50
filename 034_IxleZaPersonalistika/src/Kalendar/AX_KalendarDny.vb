' Shows one month as a grid of day labels. Init stores the year, month and yearbook, writes the
' month name and calls FillDays. FillDays walks the month's days and passes each one to DayText,
' which picks a fixed label by grid position, writes the day number, week number and weekend or
' holiday colour, and attaches the mouse handlers. ClearDays undoes this on every tagged label and
' also runs on dispose. Hovering toggles a label border, and a double-click raises the shared
' DayDoubleClick event.
Namespace Kalendar
Public Class AX_KalendarDny
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private _year As Integer
    Private _month As Integer
    Private _dts As Yearbook

#End Region
    Private obj As Ixleza.Controls.ILabel

#Region "Výběr datumu a nastavení obsahu"
    Public Sub Init(ByVal Year As Integer, ByVal Month As Integer, ByVal dts As Yearbook)
        Me._year = Year
        Me._month = Month
        Me._dts = dts

        Me.ResizeRedraw = False
        Me.tMonth.Text = Yearbook.GetMonthName(Month)
        FillDays()
    End Sub

    Private Sub FillDays()
        Dim c As Integer = 1
        Dim lastd As Integer = -1
        ' The grid index starts at the first day's DayOfWeek. For example, with DayOfWeek 3, day 1
        ' goes to index 3 (t13) and day 30 goes to index 32 (t54).
        Dim b As Integer = Me._dts(Me._month).Days(0).DayOfWeek
        For I As Integer = b To b + Me._dts(Me._month).CountOfDays - 1
            ' Afterwards lastd always equals the current day's week number; the comparison only
            ' skips reassigning an unchanged value.
            If lastd <> Me._dts(Me._month).Days(c - 1).NumberOfWeek Then
                lastd = Me._dts(Me._month).Days(c - 1).NumberOfWeek
            End If
            ' The arguments are narrowed to Byte, which holds grid indices, day numbers and week
            ' numbers.
            DayText(I, c, lastd, Me._dts(Me._month).Days(c - 1).IsHoliday)
            c += 1
        Next
    End Sub

    ''' <summary>
    ''' Index n maps to label t, then row ((n-1)\7+1), then column ((n-1) Mod 7+1). For example, 15
    ''' gives t31. Columns 6 and 7 get the Saturday and Sunday colours.
    ''' </summary>
    Private Sub DayText(ByVal dayIndex As Byte, ByVal dayNumber As Byte, ByVal weekNumber As Byte, ByVal IsSaint As Boolean)
        Select Case dayIndex
            Case 1
                obj = t11
            Case 2
                obj = t12
            Case 3
                obj = t13
            Case 4
                obj = t14
            Case 5
                obj = t15
            Case 6
                obj = t16
                t16.BackColor = PredefinedValues.ColorSaturday
            Case 7
                obj = t17
                ' The first row's week number is written only from its seventh cell; later rows
                ' take it from their first cell (indices 8, 15, 22, 29, 36).
                Me.td1.Text = weekNumber
                t17.BackColor = PredefinedValues.ColorSunday
            Case 8
                obj = t21
                Me.td2.Text = weekNumber
            Case 9
                obj = t22
            Case 10
                obj = t23
            Case 11
                obj = t24
            Case 12
                obj = t25
            Case 13
                obj = t26
                t26.BackColor = PredefinedValues.ColorSaturday
            Case 14
                obj = t27
                t27.BackColor = PredefinedValues.ColorSunday
            Case 15
                obj = t31
                Me.td3.Text = weekNumber
            Case 16
                obj = t32
            Case 17
                obj = t33
            Case 18
                obj = t34
            Case 19
                obj = t35
            Case 20
                obj = t36
                t36.BackColor = PredefinedValues.ColorSaturday
            Case 21
                obj = t37
                t37.BackColor = PredefinedValues.ColorSunday
            Case 22
                obj = t41
                Me.td4.Text = weekNumber
            Case 23
                obj = t42
            Case 24
                obj = t43
            Case 25
                obj = t44
            Case 26
                obj = t45
            Case 27
                obj = t46
                t46.BackColor = PredefinedValues.ColorSaturday
            Case 28
                obj = t47
                t47.BackColor = PredefinedValues.ColorSunday
            Case 29
                obj = t51
                Me.td5.Text = weekNumber
            Case 30
                obj = t52
            Case 31
                obj = t53
            Case 32
                obj = t54
            Case 33
                obj = t55
            Case 34
                obj = t56
                t56.BackColor = PredefinedValues.ColorSaturday
            Case 35
                obj = t57
                t57.BackColor = PredefinedValues.ColorSunday
            Case 36
                obj = t61
                Me.td6.Text = weekNumber
            Case 37
                obj = t62
            Case 38
                obj = t63
        End Select
        obj.Text = dayNumber
        ' A non-empty Tag is how ClearDays recognises the labels that DayText filled.
        obj.Tag = dayIndex
        If IsSaint Then
            ' The holiday colour is applied after the weekend colour, so it wins on a weekend
            ' holiday.
            obj.BackColor = PredefinedValues.ColorHoliday
        End If
        AddHandler obj.MouseLeave, AddressOf Delegate_MouseLeave
        AddHandler obj.MouseEnter, AddressOf Delegate_MouseEnter
        AddHandler obj.DoubleClick, AddressOf Delegate_DoubleClick
    End Sub

    Public Sub ClearDays()
        ' The loop reuses the obj field as its variable and checks every child control through
        ' late binding.
        For Each obj In Me.Controls
            If obj.Tag & "" <> "" Then
                obj.Text = Nothing
                obj.Tag = Nothing
                ' Resetting to white also clears the weekend and holiday colours set by DayText.
                obj.BackColor = Color.White
                RemoveHandler obj.MouseLeave, AddressOf Delegate_MouseLeave
                RemoveHandler obj.MouseEnter, AddressOf Delegate_MouseEnter
                RemoveHandler obj.DoubleClick, AddressOf Delegate_DoubleClick
            End If
        Next
        td1.Text = ""
        td2.Text = ""
        td3.Text = ""
        td4.Text = ""
        td5.Text = ""
        td6.Text = ""

        ' The yearbook reference is dropped, so Init must be called again before the grid is
        ' refilled.
        Me._dts = Nothing
        Me.obj = Nothing
    End Sub
#End Region

#Region "Handlers"
    Private Sub Delegate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' 0 and 1 are the Windows Forms BorderStyle values None and FixedSingle, set through late
        ' binding.
        sender.borderstyle = 0
    End Sub

    Private Sub Delegate_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.borderstyle = 1
    End Sub

    Private Sub Delegate_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The label text is the day number written by DayText, and it is converted to Integer for
        ' the event.
        RaiseEvent DayDoubleClick(Me, Me._year, Me._month, sender.text)
    End Sub

    Private Sub AX_KalendarDny_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clearing on dispose detaches the handlers that DayText attached.
        ClearDays()
    End Sub
#End Region

    ''' <summary>
    ''' Because the event is Shared, each subscriber hears double-clicks from every calendar
    ''' instance; sender tells them which one raised it.
    ''' </summary>
    Public Shared Event DayDoubleClick(ByVal sender As AX_KalendarDny, ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer)
End Class
End Namespace
