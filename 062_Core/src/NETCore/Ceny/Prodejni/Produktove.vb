Namespace NETCore.Ceny.Prodejni
''' <summary>
''' Prodejni ceny produktu (SKLAD_Produkty_Ceny) po cenovych hladinach a oblastech; hladina 0 je
''' pultova cena.
''' </summary>
Public Class Produktove

    Private Shared Sub Nastavit(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal Cena As Double)
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty_Ceny SET Cena_Prodejni=@C WHERE ID_Produkt=@P AND ID_Hladina=@H AND isnull(ID_Area,-1)=@A; " &
                                 "IF @@ROWCOUNT=0 INSERT INTO SKLAD_Produkty_Ceny (ID_Produkt, ID_Hladina, ID_Area, Cena_Prodejni) VALUES (@P, @H, @A, @C)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@P", IDProdukt)
            cm.Parameters.AddWithValue("@H", IDHladina)
            cm.Parameters.AddWithValue("@A", IDArea)
            cm.Parameters.AddWithValue("@C", Cena)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Pultova cena produktu v cenove oblasti IDArea (-1 zakladni).</summary>
    Public Shared WriteOnly Property PultovaCena(ByVal IDProdukt As Integer, ByVal IDArea As Integer) As Double
        Set(value As Double)
            Nastavit(IDProdukt, 0, IDArea, value)
        End Set
    End Property

    ''' <summary>Prodejni cena produktu v cenove hladine IDHladina a oblasti IDArea.</summary>
    Public Shared WriteOnly Property ProdejniCena(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer) As Double
        Set(value As Double)
            Nastavit(IDProdukt, IDHladina, IDArea, value)
        End Set
    End Property

    ''' <summary>
    ''' Zalozi karty produktu pro polozky ceniku dodavatele, ktere jeste produkt nemaji, a zapise je
    ''' do minicrossu dodavatele (jen Overene: jako overene).
    ''' </summary>
    Public Shared Sub VytvoritKartyProduktu(ByVal IDDodavatel As Integer, ByVal Overene As Boolean)
        Dim cm As New SqlCommand("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Dodavatel) SELECT DISTINCT C.Cizi_Kod, @D FROM SYSTEM_Kontakty_Cenik C WHERE C.ID_Kontakt=@D " &
                                 "AND NOT EXISTS (SELECT 1 FROM SYSTEM_Kontakty_Cross X WHERE X.ID_Kontakt=@D AND X.Cizi_Kod=C.Cizi_Kod) " &
                                 "AND NOT EXISTS (SELECT 1 FROM SKLAD_Produkty P WHERE P.Kod_Zbozi=C.Cizi_Kod AND P.ID_Dodavatel=@D); " &
                                 "INSERT INTO SYSTEM_Kontakty_Cross (ID_Kontakt, ID_Produkt, Cizi_Kod, Cizi_Nazev, Znacka, Prefix, Is_True) " &
                                 "SELECT @D, (SELECT MIN(P.ID) FROM SKLAD_Produkty P WHERE P.Kod_Zbozi=C.Cizi_Kod AND P.ID_Dodavatel=@D), C.Cizi_Kod, C.Cizi_Nazev, C.Znacka, C.Prefix, @O " &
                                 "FROM SYSTEM_Kontakty_Cenik C WHERE C.ID_Kontakt=@D AND NOT EXISTS (SELECT 1 FROM SYSTEM_Kontakty_Cross X WHERE X.ID_Kontakt=@D AND X.Cizi_Kod=C.Cizi_Kod)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@D", IDDodavatel)
            cm.Parameters.AddWithValue("@O", If(Overene, 1, 0))
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
