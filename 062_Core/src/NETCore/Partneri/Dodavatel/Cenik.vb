Namespace NETCore.Partneri.Dodavatel
''' <summary>
''' Ceniky dodavatele: bezny cenik (SYSTEM_Kontakty_Cenik), cenik cenovych portalu
''' (SYSTEM_Kontakty_CenikEP) a cenik originalnich dilu (SYSTEM_Kontakty_CenikOE).
''' </summary>
Public Class Cenik

    Friend Shared Sub Provest(ByVal Sql As String, ByVal ID As Integer)
        Database.Execute(Sql, "@ID", ID)
    End Sub

    ''' <summary>Smaze cely cenik dodavatele.</summary>
    Public Shared Sub Clear(ByVal IDDodavatel As Integer)
        Provest("DELETE FROM SYSTEM_Kontakty_Cenik WHERE ID_Kontakt=@ID", IDDodavatel)
    End Sub

    ''' <summary>Zrusi pevne nakupni ceny produktu dodavatele (SKLAD_Produkty.Price_PevnaNakupni).</summary>
    Public Shared Sub VynulovatPevneNakupniCeny(ByVal IDDodavatel As Integer)
        Provest("UPDATE SKLAD_Produkty SET Price_PevnaNakupni=NULL WHERE ID_Dodavatel=@ID", IDDodavatel)
    End Sub

    ''' <summary>
    ''' Prepocita pevne nakupni ceny produktu dodavatele (SKLAD_Produkty.Price_PevnaNakupni) z jeho
    ''' ceniku pres minicross: cena * Kurz, navysena o Procenta. Zamcene produkty jen s PrepsatZamcene.
    ''' </summary>
    Public Shared Sub PrepocetProduktu(ByVal IDDodavatel As Integer, ByVal Kurz As Double, ByVal PrepsatZamcene As Boolean, ByVal JenNove As Boolean, ByVal PrepsatSkladem As Boolean, ByVal Procenta As Double)
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty SET Price_PevnaNakupni=(SELECT MIN(C.Cena) FROM SYSTEM_Kontakty_Cenik C JOIN SYSTEM_Kontakty_Cross X ON X.ID_Kontakt=C.ID_Kontakt AND X.Cizi_Kod=C.Cizi_Kod " &
                                 "WHERE C.ID_Kontakt=@ID AND X.ID_Produkt=SKLAD_Produkty.ID)*@K*(1+@P/100) " &
                                 "WHERE EXISTS (SELECT 1 FROM SYSTEM_Kontakty_Cenik C JOIN SYSTEM_Kontakty_Cross X ON X.ID_Kontakt=C.ID_Kontakt AND X.Cizi_Kod=C.Cizi_Kod WHERE C.ID_Kontakt=@ID AND X.ID_Produkt=SKLAD_Produkty.ID) " &
                                 "AND (@Z=1 OR isnull(Price_Locked,0)<>1)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDodavatel)
            cm.Parameters.AddWithValue("@K", If(Kurz = 0, 1, Kurz))
            cm.Parameters.AddWithValue("@P", Procenta)
            cm.Parameters.AddWithValue("@Z", If(PrepsatZamcene, 1, 0))
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub


    ''' <summary>
    ''' Cena zbozi skupiny IDSkupina v ceniku dodavatele IDDodavatel (pres jeho minicross kod);
    ''' 0, kdyz ji cenik nema.
    ''' </summary>
    Public Shared Function Cena(ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer) As Double
        Dim cm As New SqlCommand("SELECT TOP 1 C.Cena FROM SYSTEM_Kontakty_Cenik C JOIN SYSTEM_Kontakty_Cross X ON X.ID_Kontakt=C.ID_Kontakt AND X.Cizi_Kod=C.Cizi_Kod " &
                                 "JOIN SKLAD_Produkty P ON P.ID=X.ID_Produkt WHERE C.ID_Kontakt=@D AND (P.ID_Parent=@G OR P.ID=@G) ORDER BY C.Cena", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@D", IDDodavatel)
            cm.Parameters.AddWithValue("@G", IDSkupina)
            Return Database.cSysnum(cm.ExecuteScalar() & "")
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Zapise do ceniku dodavatele (SYSTEM_Kontakty_Cenik) polozku s kodem CiziKod a znackou: chybi-li,
    ''' zalozi ji; existuje-li, s Prepsat ji prepise (nazev, prefix, cena, datum aktualizace).
    ''' </summary>
    Public Shared Sub Create(ByVal IDDodavatel As Integer, ByVal CiziKod As String, ByVal Znacka As String, ByVal Prefix As String, ByVal CiziNazev As String, ByVal Cena As Double, ByVal Prepsat As Boolean)
        Dim cm As New SqlCommand("IF EXISTS (SELECT 1 FROM SYSTEM_Kontakty_Cenik WHERE ID_Kontakt=@D AND Cizi_Kod=@K AND isnull(Znacka,'')=@Z) " &
                                 "BEGIN IF @P=1 UPDATE SYSTEM_Kontakty_Cenik SET Cizi_Nazev=@N, Prefix=@X, Cena=@C, Datum_Akt=getdate() WHERE ID_Kontakt=@D AND Cizi_Kod=@K AND isnull(Znacka,'')=@Z END " &
                                 "ELSE INSERT INTO SYSTEM_Kontakty_Cenik (ID_Kontakt, Cizi_Kod, Cizi_Nazev, Znacka, Prefix, Cena, Datum, Datum_Akt) VALUES (@D, @K, @N, @Z, @X, @C, getdate(), getdate())", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@D", IDDodavatel)
            cm.Parameters.AddWithValue("@K", CiziKod)
            cm.Parameters.AddWithValue("@Z", Znacka)
            cm.Parameters.AddWithValue("@X", Prefix)
            cm.Parameters.AddWithValue("@N", CiziNazev)
            cm.Parameters.AddWithValue("@C", Cena)
            cm.Parameters.AddWithValue("@P", If(Prepsat, 1, 0))
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class

Public Class CenikEP

    ''' <summary>Dodavatel polozky ceniku cenovych portalu; -1, kdyz polozka neni.</summary>
    Public Shared Function IDSupplier(ByVal IDPolozka As Integer) As Integer
        Dim v As Integer = CInt(Val(Database.Scalar("SELECT ID_Kontakt FROM SYSTEM_Kontakty_CenikEP WHERE ID=@ID", "@ID", IDPolozka) & ""))
        Return If(v > 0, v, -1)
    End Function

    Public Shared Sub Delete(ByVal IDPolozka As Integer)
        Cenik.Provest("DELETE FROM SYSTEM_Kontakty_CenikEP WHERE ID=@ID", IDPolozka)
    End Sub

    Public Shared Sub Clear(ByVal IDDodavatel As Integer)
        Cenik.Provest("DELETE FROM SYSTEM_Kontakty_CenikEP WHERE ID_Kontakt=@ID", IDDodavatel)
    End Sub

End Class

Public Class CenikOE

    Public Shared Sub Clear(ByVal IDDodavatel As Integer)
        Cenik.Provest("DELETE FROM SYSTEM_Kontakty_CenikOE WHERE ID_Partner=@ID", IDDodavatel)
    End Sub

End Class
End Namespace
