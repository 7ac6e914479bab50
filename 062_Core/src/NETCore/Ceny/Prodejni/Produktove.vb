Imports System.Data.SqlClient

Namespace NETCore.Ceny.Prodejni
''' <summary>Prodejni ceny produktu (SKLAD_Produkty_Ceny).</summary>
Public Class Produktove
    ''' <summary>
    ''' Navrhne pultovou cenu (MOC, hladina 0) produktu v cenove oblasti: nakupni cena produktu
    ''' (SKLAD_Produkty.Cena_Nakupni) navysena o marzi dodavatele pro celou strukturu
    ''' (SYSTEM_Kontakty_Ceny_Marze, ID_Skupina_Typ -1, oblast IDArea); zaokrouhleno na Zaokrouhleni
    ''' desetinnych mist. Bez nakupni ceny nebo bez marze se cena nemeni.
    ''' </summary>
    Public Shared Sub NavrhnoutPultovouCenuProduktu(ByVal IDProdukt As Integer, ByVal Zaokrouhleni As Integer, ByVal IDArea As Integer)
        Dim cmd As New SqlCommand("SELECT p.Cena_Nakupni, m.Marze_Procenta FROM SKLAD_Produkty p " &
                                  "JOIN SYSTEM_Kontakty_Ceny_Marze m ON m.ID_Kontakt=p.ID_Dodavatel AND m.ID_Skupina_Typ=-1 AND isnull(m.ID_Area,-1)=@IDArea " &
                                  "WHERE p.ID=@IDProdukt", Database.Connection)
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
