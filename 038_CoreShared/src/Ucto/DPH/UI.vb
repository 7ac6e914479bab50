Namespace Ucto.DPH

Public Class UI

    ''' <summary>
    ''' Dohledani/Prevod DPH hodnoty podle konstanty,????;
    ''' </summary>
    Public Shared Function GetDPHValue(ByVal IDSazba As Integer) As Double
        Dim Sazba As Double
        Dim strSQL As String

        strSQL = "SELECT Hodnota from GLOBAL_DPH_Sazby with (nolock) WHERE ID=" & IDSazba
        Dim cmdDPH As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, Database.Connection)
        Try
            ' The ID is not checked here; when no row matches, an empty string goes to cSysnum.
            Sazba = Database.cSysnum(cmdDPH.ExecuteScalar() & "")
        Finally
            Database.Close(cmdDPH)
        End Try

        Return Sazba
    End Function

    ''' <summary>
    ''' Dohledani ID konstanty DPH (ID procento) podle hodnoty v %
    ''' </summary>
    ''' <returns>Funkce vraci -1, pokud se nepodarilo najit platnou konstantu,????;</returns>
    Public Shared Function GetDPHIDByValue(ByVal Value As Double) As Integer
        Dim SazbaID As Integer
        Dim strSQL As String

        ' Matches the rate exactly as formatted by cSQLnum. No match or a NULL ID gives 0 from
        ' Val, which becomes -1 below.
        strSQL = "SELECT ID from GLOBAL_DPH_Sazby WHERE Hodnota=" & Database.cSQLnum(Value)
        Dim cmdDPH As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, Database.Connection)
        Try
            SazbaID = CInt(Val(cmdDPH.ExecuteScalar() & ""))
        Finally
            Database.Close(cmdDPH)
        End Try

        If SazbaID = 0 Then SazbaID = -1

        Return SazbaID
    End Function
End Class

End Namespace
