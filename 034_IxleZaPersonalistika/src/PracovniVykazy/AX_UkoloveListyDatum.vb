' A month, year and user picker that reports each change through shared events. Init must run
' first. It fills the month list and sets the year from the given date, then reads the user's
' Spravce_PV flag from UZIVATELE to choose between a flat employee list and a tree built for that
' date. Until Init ends, the ValueChanged handlers stay silent; after that, changes made through
' the Value properties also raise events.
Namespace PracovniVykazy
Public Class AX_UkoloveListyDatum
    Private _curdate As String = "1.1.1980", _init As Boolean = True
    ''' <summary>
    ''' These events are Shared, so each subscriber hears changes from every instance of this
    ''' control, not just one.
    ''' </summary>
    Public Shared Event AX_MonthChanged(ByVal Month As Integer)
    Public Shared Event AX_YearChanged(ByVal Year As Integer)
    Public Shared Event AX_UserChanged(ByVal UserID As Integer)

    '###################################################################################################################################
    Public Sub Init(ByVal Datum As Date, ByVal UserID As Integer, ByVal IsSupervisor As Boolean)
        Yearbook.Months_FillCombo(cboMonth, Datum.Month)
        Me.cboYear.Value = CInt(Datum.Year)

        Dim cm = New SqlClient.SqlCommand("SELECT Spravce_PV FROM UZIVATELE WHERE ID=@ID", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", UserID)
        Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader
        Try
        If dr.Read = True Then
            ' Appending "" turns a DBNull into an empty string, which Val reads as 0, so a null
            ' flag takes the tree branch.
            If Val(dr("Spravce_PV") & "") = 1 Then
                FillZamestnanci(Me.cboUser, UserID, True)
            Else
                Fncs.FillZamestnanciTree(Me.cboUser, UserID, Datum)
            End If
        End If

        Finally
            ' The Finally block releases the reader and command even when filling a combo throws.
            NETCore.Database.Close(dr, cm)
        End Try
        ' If UserID has no row, cboUser is left as it was, yet events are enabled anyway.
        _init = False
    End Sub
    '###################################################################################################################################
    Private Sub cboMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonth.ValueChanged
        If _init Then Exit Sub
        RaiseEvent AX_MonthChanged(cboMonth.SelectedItem.DataValue)
    End Sub
    Private Sub cboYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboYear.ValueChanged
        If _init Then Exit Sub
        RaiseEvent AX_YearChanged(cboYear.Value)
    End Sub
    Private Sub cboUser_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUser.ValueChanged
        If _init Then Exit Sub
        RaiseEvent AX_UserChanged(cboUser.SelectedItem.DataValue)
    End Sub
    Public Property ValueUser As Integer
        Get
            ' If nothing is selected, the getter returns -1 instead of throwing on a missing item.
            If IsNothing(cboUser.SelectedItem) Then Return -1
            Return cboUser.SelectedItem.DataValue
        End Get
        Set(ByVal value As Integer)
            FindComboItem(cboUser, value)
        End Set
    End Property
    Public Property ValueMonth As Integer
        Get
            If IsNothing(cboMonth.SelectedItem) Then Return -1
            Return cboMonth.SelectedItem.DataValue
        End Get
        Set(ByVal value As Integer)
            FindComboItem(cboMonth, value)
        End Set
    End Property
    Public Property ValueYear As Integer
        Get
            Return CInt(cboYear.Value)
        End Get
        Set(ByVal value As Integer)
            ' After Init, this goes through cboYear_ValueChanged and so raises AX_YearChanged.
            cboYear.Value = value
        End Set
    End Property

    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
End Namespace
