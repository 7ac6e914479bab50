Namespace NETCore.Warehouse.SkladoveKarty
Partial Public Class Karta

    ''' <summary>
    ''' Posledni nakupni cena produktu IDProdukt v cizi mene na skladu IDSklad: cena za MJ v cizi
    ''' mene (Cena_MJ_Cizi) posledni prijate polozky, ktera jde na kartu produktu v tom skladu; bez ni 0.
    ''' </summary>
    Public Shared ReadOnly Property Cena_PosledniNakupniCizi(ByVal IDProdukt As Integer, ByVal IDSklad As Integer) As Double
        Get
            Dim cm As New SqlClient.SqlCommand("SELECT TOP 1 P.Cena_MJ_Cizi FROM DOKLADY_Polozky P JOIN SKLAD_Karty K ON K.ID=P.ID_SkladKarta " &
                                               "WHERE K.ID_Produkt=@Produkt AND K.ID_Sklad=@Sklad AND isnull(P.Mnozstvi_Prijem,0)<>0 AND isnull(P.Cena_MJ_Cizi,0)<>0 ORDER BY P.ID DESC", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@Produkt", IDProdukt)
                cm.Parameters.AddWithValue("@Sklad", IDSklad)
                Return Database.cSysnum(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property

End Class
End Namespace
