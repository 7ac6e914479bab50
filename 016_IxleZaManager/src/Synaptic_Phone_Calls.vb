Imports Core

''' <summary>
''' The contact centre's last-calls list (tab LineLastCalls): the newest answered calls of the phone
''' lines log. A double-clicked call hands its caller number on through OnAddKontakt.
''' </summary>
Public Class Synaptic_Phone_Calls
    Inherits UserControl

    Public Event OnAddKontakt(ByVal Kontakt As String)

    Protected WithEvents Grd As New Infragistics.Win.UltraWinGrid.UltraGrid
    Private DS As New DataSet

    Public Sub New()
        Grd.Dock = DockStyle.Fill
        Controls.Add(Grd)
    End Sub

    ''' <summary>Which calls the list shows; the missed-calls list narrows it.</summary>
    Protected Overridable ReadOnly Property Podminka As String
        Get
            Return "NETCOM_PhoneLines_Log.CallTimeSeconds > 0"
        End Get
    End Property

    Public Sub ExternalInit()
        Try
            Dim SQLCmd As String = "SELECT TOP 100 NETCOM_PhoneLines_Log.ID, NETCOM_PhoneLines_Log.CallTime, " &
                "CASE WHEN ID_Smer=1 THEN NETCOM_PhoneLines_Log.RingStart ELSE NETCOM_PhoneLines_Log.DialStart END AS RingStart, " &
                "NETCOM_PhoneLines_Log.CallerID, v_KONTAKTY_Nazev.Nazev AS Volajici " &
                "FROM NETCOM_PhoneLines_Log LEFT JOIN v_KONTAKTY_Nazev ON v_KONTAKTY_Nazev.ID=NETCOM_PhoneLines_Log.ID_Kontakt " &
                "WHERE " & Podminka & " ORDER BY NETCOM_PhoneLines_Log.ID DESC"
            Naplnit(Grd, DS, SQLCmd)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>Fills DS's table Tbl anew with SQLCmd's rows; Grd is bound to it the first time (also the basket overview's list).</summary>
    Friend Shared Sub Naplnit(ByVal Grd As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal DS As DataSet, ByVal SQLCmd As String)
        Dim DataAdap As New SqlClient.SqlDataAdapter(SQLCmd, NETCore.Database.Connection)
        If DS.Tables.Count > 0 Then DS.Tables("Tbl").Clear()
        DataAdap.Fill(DS, "Tbl")
        NETCore.Database.Close(DataAdap)
        If Grd.DataSource Is Nothing Then Grd.SetDataBinding(DS, "Tbl")
    End Sub

    Private Sub Grd_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grd.DoubleClickRow
        RaiseEvent OnAddKontakt(CStr(e.Row.Cells("CallerID").Value & ""))
    End Sub

End Class
