Imports System.Data.SqlClient

Namespace NETCore.Warehouse
''' <summary>
''' Prevody mezi sklady (DOKLADY_Prevody): drzi rozhrani, ktere pri startu preda MapClasses
''' (SetNew), vraci ho (GetNew), a k polozce prevodu pridava polozky s ni vazane.
''' </summary>
Partial Public Class Transfer
    Private Shared iInterface As IxlezaInterface_Transfer = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Transfer)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Transfer
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>
    ''' Zbozi vazane na zdrojovy produkt polozky (SKLAD_Produkty_VazaneProdukty, ID_Typ 1) pridá do
    ''' prevodu jako dalsi polozky (ID_Polozka_Vazana = polozka) v mnozstvi vazby krat mnozstvi
    ''' polozky, z karty vazaneho zbozi na zdrojovem skladu; drive pridane vazane polozky nahradi.
    ''' Vazane zbozi bez karty na zdrojovem skladu se nepridava.
    ''' </summary>
    Public Shared Sub AddChainedItem(ByVal IDSkladZdroj As Integer, ByVal IDSkladCil As Integer, ByVal IDPrevod As Integer, ByVal IDPolozka As Integer)
        Dim Vazane As New DataTable
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("DELETE FROM DOKLADY_Prevody_Polozky WHERE ID_Polozka_Vazana=@ID", cn)
            cm.Parameters.AddWithValue("@ID", IDPolozka)
            cm.ExecuteNonQuery()
            cm.CommandText = "SELECT P.ID as ID_Podprodukt, P.ID_Parent, min(K.ID) as ID_Karta, V.Mnozstvi * Polozka.Mnozstvi as Mnozstvi, Polozka.ID_MJednotka " &
                             "FROM DOKLADY_Prevody_Polozky Polozka " &
                             "JOIN SKLAD_Produkty_VazaneProdukty V ON V.ID_Produkt IN (Polozka.Z_ID_Podprodukt, Polozka.Z_ID_Produkt) AND isnull(V.ID_Typ,0)=1 " &
                             "JOIN SKLAD_Produkty P ON P.ID_Parent=V.ID_Produkt_Vazany " &
                             "JOIN SKLAD_Karty K ON K.ID_Produkt=P.ID AND K.ID_Sklad=@Sklad " &
                             "WHERE Polozka.ID=@ID GROUP BY P.ID, P.ID_Parent, V.Mnozstvi, Polozka.Mnozstvi, Polozka.ID_MJednotka"
            cm.Parameters.AddWithValue("@Sklad", IDSkladZdroj)
            Vazane.Load(cm.ExecuteReader)
            For Each r As DataRow In Vazane.Rows
                Dim ins As New SqlCommand("INSERT INTO DOKLADY_Prevody_Polozky (ID_Prevod, ID_Polozka_Vazana, Z_ID_Produkt, C_ID_Produkt, Z_ID_Podprodukt, C_ID_Podprodukt, Z_ID_Sklad, C_ID_Sklad, Z_ID_SkladKarta, C_ID_SkladKarta, Mnozstvi, ID_MJednotka, Cena_MJ, Cena_Celkem) " &
                                          "VALUES (@Prevod, @Polozka, @Skupina, @Skupina, @Podprodukt, @Podprodukt, @Zdroj, @Cil, @Karta, @KartaCil, @Mnozstvi, @MJ, @Cena, @Cena * @Mnozstvi)", cn)
                ins.Parameters.AddWithValue("@Prevod", IDPrevod)
                ins.Parameters.AddWithValue("@Polozka", IDPolozka)
                ins.Parameters.AddWithValue("@Skupina", r("ID_Parent"))
                ins.Parameters.AddWithValue("@Podprodukt", r("ID_Podprodukt"))
                ins.Parameters.AddWithValue("@Zdroj", IDSkladZdroj)
                ins.Parameters.AddWithValue("@Cil", IDSkladCil)
                ins.Parameters.AddWithValue("@Karta", r("ID_Karta"))
                ins.Parameters.AddWithValue("@KartaCil", SkladoveKarty.Karta.GetID(CInt(r("ID_Podprodukt")), IDSkladCil, True))
                ins.Parameters.AddWithValue("@Mnozstvi", r("Mnozstvi"))
                ins.Parameters.AddWithValue("@MJ", r("ID_MJednotka"))
                ins.Parameters.AddWithValue("@Cena", SkladoveKarty.Karta.Cena_Skladova(CInt(r("ID_Karta"))))
                ins.ExecuteNonQuery()
            Next
        End Using
    End Sub
End Class
End Namespace
