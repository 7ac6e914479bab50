' Shows one user's task sheets for one month and one employment relationship, reloading them
' whenever the date control changes. Init stores the user and the current month and year, builds a
' Yearbook for that year, finds the user's last employment relationship and makes the first Nacist
' call. The month, year and user events each update their piece of this shared state and call
' Nacist again with all five values. The handlers are attached in Init and removed when the form
' closes.
Imports Infragistics.Win.Misc
Imports Ixleza.Controls

Namespace PracovniVykazy
Public Class frm_UkoloveListy
    Inherits IForm

    'Jaký rok se bere
    Dim _dts As Yearbook

    'Jaký uživatel
    Private _user As Integer
    Private _issupervisor As Boolean
    ''' <summary>
    ''' _user keeps the user the form was opened for, while _userid follows the user picked in the
    ''' date control.
    ''' </summary>
    Private _userid As Integer
    'Jaký pracovní poměr
    Private _idpp As stctPracovniPomery

    'Jaký Rok
    Private _year As Integer
    'Jaký měsíc
    Private _month As Integer

    'Konstruktor
    Public Sub New(ByVal UserID As Integer, ByVal IsSupervisor As Boolean)

        ' Tento volání je vyžadováno návrhářem.
        InitializeComponent()

        Init(UserID, IsSupervisor)

    End Sub

    'Inicializace
    Sub Init(ByVal UserID As Integer, ByVal IsSupervisor As Boolean)

        _issupervisor = IsSupervisor
        _userid = UserID
        _user = UserID
        _month = Date.Now.Month
        _year = Date.Now.Year

        ' The Yearbook must match _year, because both are passed together to every Nacist call.
        _dts = New Yearbook(_year)

        'Do allow locku first init false
        Me.AX_UkoloveListy1.AllowLock = False
        Me.AX_UkoloveListyDatum1.Init(Date.Now, UserID, _issupervisor)

        'Listing EventChanged
        AddHandler AX_UkoloveListyDatum.AX_MonthChanged, AddressOf Delegate_MonthChanged
        AddHandler AX_UkoloveListyDatum.AX_YearChanged, AddressOf Delegate_YearChnaged
        AddHandler AX_UkoloveListyDatum.AX_UserChanged, AddressOf Delegate_UserChanged

        'Najdeme poslední pracovní poměr
        _idpp = PracovniPomer_GetLast(_userid)

        Me.AX_UkoloveListy1.Nacist(_dts, _month, _year, _userid, _idpp.ID_PracovniPomer)

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using frm As New Kalendar.frm_Kalendar(2005, 1)
            frm.ShowDialog()
        End Using
    End Sub


    'Delegates
    Private Sub Delegate_MonthChanged(ByVal Month As Integer)
        _month = Month
        AX_UkoloveListy1.Nacist(_dts, _month, _year, _userid, _idpp.ID_PracovniPomer)
    End Sub

    Private Sub Delegate_YearChnaged(ByVal Year As Integer)
        _year = Year
        ' The Yearbook is rebuilt for the new year, and the selected month is kept.
        _dts = New Yearbook(_year)
        AX_UkoloveListy1.Nacist(_dts, _month, _year, _userid, _idpp.ID_PracovniPomer)
    End Sub

    Private Sub Delegate_UserChanged(ByVal UserID As Integer)
        _userid = UserID
        ' The employment relationship belongs to one user, so it is looked up again for the new
        ' one.
        _idpp = PracovniPomer_GetLast(_userid)


        ' Locking is allowed only for someone else's sheets: opened by user 5, picking 7 gives
        ' True, and picking 5 again gives False.
        If _user = AX_UkoloveListyDatum1.ValueUser Then
            Me.AX_UkoloveListy1.AllowLock = False
        Else
            Me.AX_UkoloveListy1.AllowLock = True
        End If

        AX_UkoloveListy1.Nacist(_dts, _month, _year, _userid, _idpp.ID_PracovniPomer)

    End Sub

    Private Sub frm_UkoloveListy_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'Off Eventy
        RemoveHandler AX_UkoloveListyDatum.AX_MonthChanged, AddressOf Delegate_MonthChanged
        RemoveHandler AX_UkoloveListyDatum.AX_YearChanged, AddressOf Delegate_YearChnaged
        RemoveHandler AX_UkoloveListyDatum.AX_UserChanged, AddressOf Delegate_UserChanged
    End Sub
End Class
End Namespace
