Imports System.Data.SqlClient

Namespace NETCore.Ceny.Prodejni
''' <summary>Prodejni ceny produktu (SKLAD_Produkty_Ceny).</summary>
Public Class Produktove
    ''' <summary>
    ''' Navrhne pultovou cenu (MOC, hladina 0) produktu v cenove oblasti: nakupni cena produktu
    ''' (SKLAD_Produkty.Cena_Nakupni) navysena o marzi jeho dodavatele (SYSTEM_Kontakty_Ceny_Marze v oblasti
    ''' IDArea) nejnizsi urovne, ktera ji ma: sortiment, podskupina, skupina jeho skupiny zbozi, jinak cela
    ''' struktura (ID_Skupina_Typ -1); zaokrouhleno na Zaokrouhleni desetinnych mist. Bez nakupni ceny
    ''' nebo bez marze se cena nemeni.
    ''' </summary>
    Public Shared Sub NavrhnoutPultovouCenuProduktu(ByVal IDProdukt As Integer, ByVal Zaokrouhleni As Integer, ByVal IDArea As Integer)
        Dim Marze = Function(Typ As String, Skupina As String) "(SELECT Marze_Procenta FROM SYSTEM_Kontakty_Ceny_Marze m WHERE m.ID_Kontakt=p.ID_Dodavatel AND m.ID_Skupina_Typ=" & Typ &
                                                             " AND m.ID_Skupina=" & Skupina & " AND isnull(m.ID_Area,-1)=@IDArea)"
        Dim cmd As New SqlCommand("SELECT p.Cena_Nakupni, coalesce(" & Marze("3", "s.ID_Sortiment") & ", " & Marze("2", "s.ID_Podskupina") & ", " &
                                  Marze("1", "s.ID_Skupina") & ", " & Marze("-1", "-1") & ") as Marze_Procenta " &
                                  "FROM SKLAD_Produkty p LEFT JOIN SKLAD_Produkty s ON s.ID=p.ID_Parent WHERE p.ID=@IDProdukt", Database.Connection)
        cmd.Parameters.AddWithValue("@IDArea", IDArea)
        cmd.Parameters.AddWithValue("@IDProdukt", IDProdukt)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim Cena As Double = -1
        If dr.Read AndAlso Not IsDBNull(dr("Cena_Nakupni")) AndAlso Not IsDBNull(dr("Marze_Procenta")) Then
            Cena = Math.Round(CDbl(dr("Cena_Nakupni")) * (1 + CDbl(dr("Marze_Procenta")) / 100), Zaokrouhleni)
        End If
        Database.Close(dr, cmd)
        If Cena <= 0 Then Return

        Dim Area As Object = If(IDArea = -1, CObj(DBNull.Value), IDArea)
        cmd = New SqlCommand("UPDATE SKLAD_Produkty_Ceny SET Cena_Prodejni=@Cena, Zmena_Datum=getdate() " &
                             "WHERE ID_Produkt=@IDProdukt AND ID_Hladina=0 AND isnull(ID_Area,-1)=@IDArea", Database.Connection)
        cmd.Parameters.AddWithValue("@Cena", Cena)
        cmd.Parameters.AddWithValue("@IDProdukt", IDProdukt)
        cmd.Parameters.AddWithValue("@IDArea", IDArea)
        If cmd.ExecuteNonQuery() = 0 Then
            Database.Close(cmd)
            cmd = New SqlCommand("INSERT INTO SKLAD_Produkty_Ceny (ID_Produkt, ID_Hladina, ID_Area, Cena_Prodejni, Zmena_Datum) VALUES (@IDProdukt, 0, @Area, @Cena, getdate())", Database.Connection)
            cmd.Parameters.AddWithValue("@IDProdukt", IDProdukt)
            cmd.Parameters.AddWithValue("@Area", Area)
            cmd.Parameters.AddWithValue("@Cena", Cena)
            cmd.ExecuteNonQuery()
        End If
        Database.Close(cmd)
    End Sub
End Class
End Namespace
