' Loads one DOKLADY_PrijmoveDoklady row by the ID passed to the constructor and shows its user,
' year, date, amount and currency. On save it writes only the amount back to that same row. The ID
' is kept in iID, which both the load and the save read.
Imports Ixleza

Public Class Add_PocatecniStav

    ''' <summary>
    ''' Stays -1 until the constructor stores the ID.
    ''' </summary>
    Private iID As Integer = -1

    Public Sub New(ByVal ID As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Povolime prepis castky jen uzivatelum s rolí Supervisor
        nmCastka.Enabled = Core.CurrentConnection.mdCurrent.User.IsSupervisor

        ' Add any initialization after the InitializeComponent() call.
        iID = ID

        ' Loading must come after InitializeComponent, because Nacist fills the form's controls.
        Nacist()

    End Sub

    Private Sub Nacist()
        Try
            Dim local_cmd As New SqlClient.SqlCommand("SELECT * from DOKLADY_PrijmoveDoklady where ID=" & _
                                                      iID, _
                                                      Core.NETCore.Database.Connection)
            Dim local_reader As SqlClient.SqlDataReader

            local_reader = local_cmd.ExecuteReader
            Try

            ' If no row matches the ID, the controls keep their designer values and no error is
            ' raised.
            If local_reader.Read Then
                lblPokladna.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(local_reader("ID_Uzivatel") & ""))

                lblObdobi.Text = "Rok : " & Year(CDate(local_reader("Datum") & "")) & " (k datu : " & _
                                               local_reader("Datum") & ")"
                nmCastka.Value = Core.NETCore.Database.cSysnum(local_reader("Castka") & "")
                lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency(Val(local_reader("ID_Mena") & "")).Zkratka
            End If

            Finally
                ' Reader and command are closed even when a field conversion throws, and the outer
                ' Catch then reports that error.
                Core.NETCore.Database.Close(local_reader, local_cmd)
            End Try

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Add_PocatecniStav_OnSaveForm() Handles Me.OnSaveForm
        Dim local_cmd As New SqlClient.SqlCommand

        local_cmd.Connection = Core.NETCore.Database.Connection
        Try


            ' Only Castka is updated, and the row is chosen by the same iID that was used for
            ' loading.
            local_cmd.CommandText = "UPDATE" & vbTab & "DOKLADY_PrijmoveDoklady" & vbTab & _
                vbTab & "SET" & vbTab & vbTab & "Castka=" & Core.NETCore.Database.cSQLnum(nmCastka.Value) & _
                " WHERE ID=" & iID
            local_cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(local_cmd)
        End Try
    End Sub
End Class
