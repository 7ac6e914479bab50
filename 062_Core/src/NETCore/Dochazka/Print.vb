Namespace NETCore.Dochazka
''' <summary>
''' Tisková data docházky (PERSONALISTIKA_VykazPrace_Detaily_Print): za každý den jeden řádek
''' zaměstnance, označený GUID tisku, který tiskopis docházky čte a volající po tisku smaže.
''' </summary>
Public Class Print

    ''' <summary>
    ''' Zapíše den zaměstnance: typ dne (pracovní den, sobota, neděle nebo název svátku), první
    ''' příchod, poslední odchod a odpracované hodiny (součet délek událostí, které mají protiakci).
    ''' Den bez událostí má jen datum a typ dne.
    ''' </summary>
    Public Shared Sub GenerujDenniDataproTisk(ByVal IDUzivatel As Integer, ByVal Den As Date, ByVal GUID As String)
        Dim Udalosti As DataTable = Database.Tabulka("SELECT Datum, DatumProtiAkce FROM PERSONALISTIKA_VykazPrace_Detaily WHERE ID_Uzivatel=@ID_Uzivatel AND Datum>=@Od AND Datum<@Do", "@ID_Uzivatel", IDUzivatel, "@Od", Den.Date, "@Do", Den.Date.AddDays(1))

        Dim Prichod As Object = DBNull.Value, Odchod As Object = DBNull.Value
        Dim Minuty As Double = 0
        For Each r As DataRow In Udalosti.Rows
            Dim Od As Date = CDate(r("Datum"))
            If IsDBNull(Prichod) OrElse Od < CDate(Prichod) Then Prichod = Od
            If IsDBNull(r("DatumProtiAkce")) Then Continue For
            Dim Do_ As Date = CDate(r("DatumProtiAkce"))
            If IsDBNull(Odchod) OrElse Do_ > CDate(Odchod) Then Odchod = Do_
            Minuty += (Do_ - Od).TotalMinutes
        Next

        Dim TypDne As String
        If Global.Core.DateTime.mdDateTime.JeSvatek(Den) Then
            TypDne = Global.Core.DateTime.mdDateTime.GetSvatek(Den)
        ElseIf Den.DayOfWeek = DayOfWeek.Saturday Then
            TypDne = "Sobota"
        ElseIf Den.DayOfWeek = DayOfWeek.Sunday Then
            TypDne = "Neděle"
        Else
            TypDne = "Pracovní den"
        End If

        Database.Execute("INSERT INTO PERSONALISTIKA_VykazPrace_Detaily_Print (Guid, ID_Uzivatel, Datum, TypDne, Prichod, Odchod, Odpracovano) VALUES (@Guid, @ID_Uzivatel, @Datum, @TypDne, @Prichod, @Odchod, @Odpracovano)", "@Guid", GUID, "@ID_Uzivatel", IDUzivatel, "@Datum", Den.Date, "@TypDne", TypDne, "@Prichod", Prichod, "@Odchod", Odchod, "@Odpracovano", Math.Round(Minuty / 60, 2))
    End Sub

End Class
End Namespace
