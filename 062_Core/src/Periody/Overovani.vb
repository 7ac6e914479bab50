Namespace Periody
''' <summary>
''' Uzamčená období (PERIODY_Uzamceni, uzamyká je FrmPeriodLocking): v uzamčeném měsíci se doklady
''' nezakládají ani nemění.
''' </summary>
Public Class Overovani

    ''' <summary>Leží datum v uzamčeném měsíci?</summary>
    Public Shared Function Uzamceno(ByVal Datum As Date) As Boolean
        Return CInt(Core.NETCore.Database.Scalar("SELECT count(*) FROM PERIODY_Uzamceni WHERE Rok=@Rok AND Mesic=@Mesic", "@Rok", Datum.Year, "@Mesic", Datum.Month)) > 0
    End Function

    ''' <summary>Leží datum dokladu v uzamčeném měsíci? Doklad bez data uzamčen není.</summary>
    Public Shared Function Uzamceno(ByVal IDDoklad As Integer) As Boolean
        Dim cmd As New SqlCommand("SELECT Datum FROM DOKLADY WHERE ID=@ID", Core.NETCore.Database.Connection)
        Dim Datum As Object
        Try
            cmd.Parameters.AddWithValue("@ID", IDDoklad)
            Datum = cmd.ExecuteScalar()
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
        If Datum Is Nothing OrElse IsDBNull(Datum) Then Return False
        Return Uzamceno(CDate(Datum))
    End Function

    ''' <summary>Nejnižší datum, které nové doklady smějí mít: první den po posledním uzamčeném měsíci.</summary>
    Public Shared ReadOnly Property MinDate As Date
        Get
            Dim cmd As New SqlCommand("SELECT max(Rok * 100 + Mesic) FROM PERIODY_Uzamceni", Core.NETCore.Database.Connection)
            Dim Posledni As Object
            Try
                Posledni = cmd.ExecuteScalar()
            Finally
                Core.NETCore.Database.Close(cmd)
            End Try
            If Posledni Is Nothing OrElse IsDBNull(Posledni) Then Return New Date(1900, 1, 1)
            Return New Date(CInt(Posledni) \ 100, CInt(Posledni) Mod 100, 1).AddMonths(1)
        End Get
    End Property


    ''' <summary>Uzamkne doklad po exportu do účetnictví (DOKLADY.Uzamceno), dál se nemění.</summary>
    Public Shared Sub Lock(ByVal IDDoklad As Integer)
        Core.NETCore.Database.Execute("UPDATE DOKLADY SET Uzamceno=1 WHERE ID=@ID", "@ID", IDDoklad)
    End Sub
End Class
End Namespace
