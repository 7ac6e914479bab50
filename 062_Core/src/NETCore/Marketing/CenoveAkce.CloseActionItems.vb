Imports System.Data.SqlClient
Namespace NETCore.Marketing
''' <summary>Cenove akce (SKLAD_Produkty_Akce, jejich polozky SKLAD_Produkty_Akce_Polozky).</summary>
Partial Public Class CenoveAkce

    ''' <summary>
    ''' Po vydeji produktu IDProdukt ze skladu IDSklad uzavre jeho polozky akci platne do vyprodani
    ''' zasob (DoVyprodani = 1), kdyz na skladove karte produktu v tom skladu uz nic nezbylo.
    ''' </summary>
    Public Shared Sub CloseActionItems(ByVal IDProdukt As Integer, ByVal IDSklad As Integer)
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty_Akce_Polozky SET Uzavreno=1 WHERE ID_Produkt=@Produkt AND isnull(DoVyprodani,0)=1 AND isnull(Uzavreno,0)=0 " &
                                 "AND isnull((SELECT sum(isnull(MJ_FIFO,0)) FROM SKLAD_Karty WHERE ID_Produkt=@Produkt AND ID_Sklad=@Sklad),0) <= 0", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Produkt", IDProdukt)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
