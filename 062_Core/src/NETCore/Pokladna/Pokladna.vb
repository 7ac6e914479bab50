' All public functions compute a balance through Soucet, each pairing a cashier predicate with a
' row filter. The year overloads only expand the year to 1 January through 31 December and call
' the matching date-range overload.
Namespace NETCore.Pokladna
''' <summary>
''' Stav pokladny (zustatek za rok, obrat za obdobi) uzivatele, strediska a firmy z dokladu
''' DOKLADY_PrijmoveDoklady v dane mene: prijem (1) a pocatecni stav (9) pricita, vydej (2) odecita;
''' podepsany prevod (4) odecita pokladne, ktera ho vystavila (ID_Uzivatel), a pricita prijemci
''' (ID_Uzivatel_2).
''' </summary>
Public Class Pokladna

    Private Shared Function Soucet(ByVal Pokladnik As String, ByVal Filtr As String, ByVal OD As Date, ByVal DO_ As Date, ByVal IDMena As Integer, Optional ByVal ID As Integer = 0) As Double
        Dim Cmd As New SqlCommand("SELECT SUM(CASE WHEN ID_Druh IN (1,9) THEN Castka WHEN ID_Druh=2 THEN -Castka " &
            "WHEN ID_Druh=4 AND isnull(Podepsano,0)=1 THEN (CASE WHEN " & Pokladnik & " THEN -Castka ELSE 0 END) + (CASE WHEN " & Pokladnik.Replace("ID_Uzivatel", "ID_Uzivatel_2") & " THEN Castka ELSE 0 END) ELSE 0 END) " &
            "FROM DOKLADY_PrijmoveDoklady WITH (NOLOCK) WHERE ID_Mena=@IDMena AND Datum>=@Od AND Datum<@Do AND (" & Filtr & ")", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@IDMena", IDMena)
            Cmd.Parameters.AddWithValue("@Od", OD.Date)
            ' The upper bound is the exclusive midnight after DO_, so the whole last day is
            ' counted. For example, DO_ at 15:00 still keeps rows from 23:00 that day.
            Cmd.Parameters.AddWithValue("@Do", DO_.Date.AddDays(1))
            Cmd.Parameters.AddWithValue("@ID", ID)
            Return NETCore.Database.cSysnum(Cmd.ExecuteScalar & "")
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Function

    Private Const Uzivatel As String = "isnull(ID_Uzivatel,-1)=@ID"
    Private Const Stredisko As String = "isnull(ID_Uzivatel,-1) IN (SELECT ID FROM v_UZIVATELE_Jmeno WHERE set_ID_Stredisko=@ID)"

    Public Shared Function StavPokladnyUzivatele(ByVal IDUzivatel As Integer, ByVal Rok As Integer, ByVal IDMena As Integer) As Double
        Return StavPokladnyUzivatele(IDUzivatel, DateSerial(Rok, 1, 1), DateSerial(Rok, 12, 31), IDMena)
    End Function

    Public Shared Function StavPokladnyUzivatele(ByVal IDUzivatel As Integer, ByVal OD As Date, ByVal DO_ As Date, ByVal IDMena As Integer) As Double
        ' A row qualifies when the user is either issuer or receiver, so a signed transfer counts
        ' in either direction.
        Return Soucet(Uzivatel, Uzivatel & " OR isnull(ID_Uzivatel_2,-1)=@ID", OD, DO_, IDMena, IDUzivatel)
    End Function

    Public Shared Function StavPokladnyStrediska(ByVal IDStredisko As Integer, ByVal Rok As Integer, ByVal IDMena As Integer) As Double
        Return StavPokladnyStrediska(IDStredisko, DateSerial(Rok, 1, 1), DateSerial(Rok, 12, 31), IDMena)
    End Function

    Public Shared Function StavPokladnyStrediska(ByVal IDStredisko As Integer, ByVal OD As Date, ByVal DO_ As Date, ByVal IDMena As Integer) As Double
        Return Soucet(Stredisko, Stredisko & " OR isnull(ID_Uzivatel_2,-1) IN (SELECT ID FROM v_UZIVATELE_Jmeno WHERE set_ID_Stredisko=@ID)", OD, DO_, IDMena, IDStredisko)
    End Function

    Public Shared Function StavPokladnyFirmy(ByVal Rok As Integer, ByVal IDMena As Integer) As Double
        Return StavPokladnyFirmy(DateSerial(Rok, 1, 1), DateSerial(Rok, 12, 31), IDMena)
    End Function

    Public Shared Function StavPokladnyFirmy(ByVal OD As Date, ByVal DO_ As Date, ByVal IDMena As Integer) As Double
        ' "1=0" survives the rewrite unchanged, so both transfer branches give 0. Transfers
        ' between the company's own tills therefore net to nothing, and "1=1" takes every row.
        Return Soucet("1=0", "1=1", OD, DO_, IDMena)
    End Function
End Class
End Namespace
