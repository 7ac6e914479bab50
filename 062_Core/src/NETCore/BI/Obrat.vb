' Builds a partner's monthly turnover for the current month and the eleven before it, from
' discounted lines of issued documents. A single grouped query returns one sum per calendar year
' and month. Each row is placed in PartnerSellInfo.Month by its distance back from the current
' month, and Summarize is called once after all rows are stored.
Imports System.Data.SqlClient
Namespace NETCore.BI
''' <summary>Obrat partnera po mesicich (ctlPartnerSellInfo: BI.StavObratu).</summary>
Public Module Obrat
    ''' <summary>
    ''' Obrat z vydanych faktur partnera (ID_TypDokladu 2, ID_DruhDokladu 1; s VcetneDodacichListu
    ''' vsechny vydane doklady), radky po sleve, za aktualni mesic (M0) a jedenact predchozich.
    ''' </summary>
    Public Function StavObratu(ByVal IDPartner As Integer, ByVal VcetneDodacichListu As Boolean) As Partneri.PartnerSellInfo
        Dim s As New Partneri.PartnerSellInfo
        ' The window starts on the 1st of the month eleven months back; @Do is twelve months
        ' later, the 1st of next month.
        Dim Od As Date = New Date(Now.Year, Now.Month, 1).AddMonths(-11)
        Dim cm As New SqlCommand("SELECT year(d.Datum) AS Rok, month(d.Datum) AS Mesic, sum(isnull(p.Cena_Celkem_PoSleve, 0)) AS Obrat " &
                                 "FROM DOKLADY d JOIN DOKLADY_Polozky p ON p.ID_Doklad=d.ID " &
                                 "WHERE d.ID_TypDokladu=2 AND (@Vse=1 OR d.ID_DruhDokladu=1) AND d.ID_Kontakt=@ID AND d.Datum>=@Od AND d.Datum<@Do " &
                                 "GROUP BY year(d.Datum), month(d.Datum)", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            ' @Vse=1 disables the ID_DruhDokladu filter, so all issued kinds count.
            cm.Parameters.AddWithValue("@Vse", If(VcetneDodacichListu, 1, 0))
            cm.Parameters.AddWithValue("@ID", IDPartner)
            cm.Parameters.AddWithValue("@Od", Od)
            cm.Parameters.AddWithValue("@Do", Od.AddMonths(12))
            rd = cm.ExecuteReader
            While rd.Read
                ' Counts months back from now. In month 3, a row for the previous year's month 11
                ' gives 1*12 + 3 - 11 = 4. Months with no documents return no row and are not set
                ' here.
                Dim n As Integer = (Now.Year - CInt(rd("Rok"))) * 12 + Now.Month - CInt(rd("Mesic"))
                s.Month(n) = CDbl(rd("Obrat"))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        s.Summarize()
        Return s
    End Function
End Module
End Namespace
