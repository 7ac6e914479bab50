Imports System.Data.SqlClient
Namespace NETCore.Doklady.Prijate
''' <summary>
''' Doklady (DOKLADY): cislo a polozky, jak je cte hromadny tisk seznamu vydanych dokladu (052).
''' </summary>
Partial Public Class Doklad

    ''' <summary>Cislo dokladu (DOKLADY.Cislo_Dokladu).</summary>
    Public Shared Function CisloDokladu(ByVal ID As Integer) As String
        Return Vydane.Doklad.CisloDokladu(ID)
    End Function

    ''' <summary>Doklad ma polozky druhu Zobrazeni (Vse = jakekoli, Zbozi = polozky s produktem).</summary>
    Public Shared Function MaPolozky(ByVal ID As Integer, ByVal Zobrazeni As Enums.TypZobrazeniPolozek) As Boolean
        Return CInt(Database.Scalar("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID" & If(Zobrazeni = Enums.TypZobrazeniPolozek.Zbozi, " AND isnull(ID_Produkt,0)>0", ""), "@ID", ID)) > 0
    End Function

End Class
End Namespace
