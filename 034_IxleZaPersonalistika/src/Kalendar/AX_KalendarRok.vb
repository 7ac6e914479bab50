Namespace Kalendar
Public Class AX_KalendarRok
    ''' <summary>
    ''' Shared by all twelve month views; created in Init, replaced after an edit and disposed in
    ''' Kill.
    ''' </summary>
    Private _dts As Yearbook
    Private _year As Integer
    Private _updating As Boolean = False

    ''' <summary>
    ''' INIT TOOL
    ''' </summary>
    ''' <param name="Year">Rok</param>
    ''' <param name="Month">Mesic</param>
    ''' <remarks></remarks>
    Public Sub Init(ByVal Year As Integer, ByVal Month As Integer)
        'Nastavime databazi
        _dts = New Yearbook(Year)
        _year = Year

        'Nacteme mesice
        InitAXChilds(_year)

        'priradime delegaty
        AddHandler AX_KalendarDny.DayDoubleClick, AddressOf Delegate_DenDoubleClick
    End Sub

    ''' <summary>
    ''' KILL TOOL
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Kill()
        'odebereme delegaty
        RemoveHandler AX_KalendarDny.DayDoubleClick, AddressOf Delegate_DenDoubleClick

        ' The months are cleared before their Yearbook is disposed.
        DisposeAXChilds()

        ' Kill can run twice (explicit call, then Disposed) or without Init, so _dts may already
        ' be Nothing.
        If Not IsNothing(_dts) Then
            _dts.Dispose()
        End If
        _dts = Nothing
    End Sub

    ''' <summary>
    ''' Delegat na double click dne
    ''' </summary>
    ''' <param name="Year"></param>
    ''' <param name="Month"></param>
    ''' <param name="Day"></param>
    ''' <remarks></remarks>
    Private Sub Delegate_DenDoubleClick(ByVal Sender As AX_KalendarDny, ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer)
        ' DayDoubleClick is Shared, so clicks from any AX_KalendarDny arrive here; repeats during
        ' the dialog or the reload are dropped.
        If _updating Then
            Exit Sub
        End If

        _updating = True

        Using frm As frm_Svatek_Edit = New frm_Svatek_Edit(0, 0L, Year, Month, Day, _dts)

        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Application.DoEvents()

            'Refresh si dat, s tim, ze zastavim
            _dts.Dispose()
            ' The months still hold the disposed instance until InitAXChilds passes them the new
            ' one.
            _dts = Nothing
            _dts = New Yearbook(_year)

            'Vymazeme mesice
            DisposeAXChilds()

            'Nacteme znovu mesice
            InitAXChilds(_year)
        End If
        End Using

        _updating = False
    End Sub

    ''' <summary>
    ''' Zinicializuje child usercontroly AX_KalendarDny 1-12
    ''' </summary>
    ''' <param name="Year"></param>
    ''' <remarks></remarks>
    Private Sub InitAXChilds(ByVal Year As Integer)
        AX_KalendarDny1.Init(Year, 1, _dts)
        AX_KalendarDny2.Init(Year, 2, _dts)
        AX_KalendarDny3.Init(Year, 3, _dts)
        AX_KalendarDny4.Init(Year, 4, _dts)
        AX_KalendarDny5.Init(Year, 5, _dts)
        AX_KalendarDny6.Init(Year, 6, _dts)
        AX_KalendarDny7.Init(Year, 7, _dts)
        AX_KalendarDny8.Init(Year, 8, _dts)
        AX_KalendarDny9.Init(Year, 9, _dts)
        AX_KalendarDny10.Init(Year, 10, _dts)
        AX_KalendarDny11.Init(Year, 11, _dts)
        AX_KalendarDny12.Init(Year, 12, _dts)
    End Sub

    ''' <summary>
    ''' Rozinicializuje child usercontroly
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisposeAXChilds()
        AX_KalendarDny1.ClearDays()
        AX_KalendarDny2.ClearDays()
        AX_KalendarDny3.ClearDays()
        AX_KalendarDny4.ClearDays()
        AX_KalendarDny5.ClearDays()
        AX_KalendarDny6.ClearDays()
        AX_KalendarDny7.ClearDays()
        AX_KalendarDny8.ClearDays()
        AX_KalendarDny9.ClearDays()
        AX_KalendarDny10.ClearDays()
        AX_KalendarDny11.ClearDays()
        AX_KalendarDny12.ClearDays()
    End Sub

    ''' <summary>
    ''' Kill also runs on dispose, so the handler on the Shared DayDoubleClick event is removed;
    ''' otherwise that event keeps this control alive.
    ''' </summary>
    Private Sub AX_KalendarRok_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Kill()
    End Sub
End Class
End Namespace
