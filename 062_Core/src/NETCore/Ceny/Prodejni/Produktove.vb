' Reads and writes product sales prices in SKLAD_Produkty_Ceny, where each row is keyed by
' product, price level (0 is the counter price) and area. A NULL or -1 ID_Area both mean the base
' area. The counter-price proposal computes purchase price plus supplier margin in one query, then
' updates the level-0 row or inserts it if none exists. The import variant collects the session's
' product IDs first and then runs that proposal for each one. Nastavit is the shared upsert behind
' the PultovaCena and ProdejniCena setters.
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
        ' Builds one margin subquery per structure level for the product's supplier and area. The
        ' coalesce below takes the first non-NULL value in this order: sortiment (3), podskupina
        ' (2), skupina (1), then the whole-structure row (-1).
        Dim Marze = Function(Typ As String, Skupina As String) "(SELECT Marze_Procenta FROM SYSTEM_Kontakty_Ceny_Marze m WHERE m.ID_Kontakt=p.ID_Dodavatel AND m.ID_Skupina_Typ=" & Typ &
                                                             " AND m.ID_Skupina=" & Skupina & " AND isnull(m.ID_Area,-1)=@IDArea)"
        ' s is the product's parent (ID_Parent). If there is no parent, the three level subqueries
        ' yield NULL and only the whole-structure margin can apply.
        Dim cmd As New SqlCommand("SELECT p.Cena_Nakupni, coalesce(" & Marze("3", "s.ID_Sortiment") & ", " & Marze("2", "s.ID_Podskupina") & ", " &
                                  Marze("1", "s.ID_Skupina") & ", " & Marze("-1", "-1") & ") as Marze_Procenta " &
                                  "FROM SKLAD_Produkty p LEFT JOIN SKLAD_Produkty s ON s.ID=p.ID_Parent WHERE p.ID=@IDProdukt", Database.Connection)
        cmd.Parameters.AddWithValue("@IDArea", IDArea)
        cmd.Parameters.AddWithValue("@IDProdukt", IDProdukt)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        ' -1 means "no price". It remains when the product is missing or either value is NULL, and
        ' the check after closing the reader then skips writing.
        Dim Cena As Double = -1
        If dr.Read AndAlso Not IsDBNull(dr("Cena_Nakupni")) AndAlso Not IsDBNull(dr("Marze_Procenta")) Then
            ' Example: purchase price 80, margin 25 and Zaokrouhleni 2 give 80 * 1.25 = 100.00. A
            ' margin of -100 gives 0, which is not written.
            Cena = Math.Round(CDbl(dr("Cena_Nakupni")) * (1 + CDbl(dr("Marze_Procenta")) / 100), Zaokrouhleni)
        End If
        Database.Close(dr, cmd)
        If Cena <= 0 Then Return

        ' The inserted row stores NULL for base area -1. The UPDATE compares through
        ' isnull(ID_Area,-1), so it matches both forms of a base row.
        Dim Area As Object = If(IDArea = -1, CObj(DBNull.Value), IDArea)
        ' Only Cena_Prodejni and the change date are set, so the margin and rabat columns of an
        ' existing counter-price row keep their values.
        cmd = New SqlCommand("UPDATE SKLAD_Produkty_Ceny SET Cena_Prodejni=@Cena, Zmena_Datum=getdate() " &
                             "WHERE ID_Produkt=@IDProdukt AND ID_Hladina=0 AND isnull(ID_Area,-1)=@IDArea", Database.Connection)
        cmd.Parameters.AddWithValue("@Cena", Cena)
        cmd.Parameters.AddWithValue("@IDProdukt", IDProdukt)
        cmd.Parameters.AddWithValue("@IDArea", IDArea)
        ' 0 updated rows means the product has no level-0 row in this area yet.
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
    Public Shared Property PultovaCena(ByVal IDProdukt As Integer, ByVal IDArea As Integer) As Double
        Get
            Return Hodnota(IDProdukt, 0, IDArea, "Cena_Prodejni")
        End Get
        Set(value As Double)
            Nastavit(IDProdukt, 0, IDArea, value)
        End Set
    End Property

    ''' <summary>Prodejni cena produktu v cenove hladine IDHladina a oblasti IDArea.</summary>
    Public Shared Property ProdejniCena(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer) As Double
        Get
            Return Hodnota(IDProdukt, IDHladina, IDArea, "Cena_Prodejni")
        End Get
        Set(value As Double)
            Nastavit(IDProdukt, IDHladina, IDArea, value)
        End Set
    End Property

    ''' <summary>
    ''' Zalozi karty produktu pro polozky ceniku dodavatele, ktere jeste produkt nemaji, a zapise je
    ''' do minicrossu dodavatele (jen Overene: jako overene).
    ''' </summary>
    Public Shared Sub VytvoritKartyProduktu(ByVal IDDodavatel As Integer, ByVal Overene As Boolean)
        ' The first statement creates a card for each distinct price-list code that is neither in
        ' the supplier's cross table nor already a card of that supplier. The second statement
        ' adds a cross row for each price-list line whose code is still missing there, linking it
        ' to the lowest card ID with that code. That card exists because the first statement runs
        ' first.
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
    ''' <summary>
    ''' Navrhne pultove ceny (NavrhnoutPultovouCenuProduktu) karet produktu dodavatele IDDodavatel
    ''' z relace importu IDSession v cenove oblasti IDArea; zamcene ceny jen s PrepsatZamcene.
    ''' Zaokrouhlit zaokrouhli na cela cisla, jinak na dve desetinna mista.
    ''' </summary>
    Private Shared Sub NavrhnoutPultoveCenyImportu(ByVal IDDodavatel As Integer, ByVal IDArea As Integer, ByVal IDSession As Integer, ByVal PrepsatZamcene As Boolean, ByVal Zaokrouhlit As Boolean)
        Dim IDs As New List(Of Integer)
        ' Selects distinct cards of the supplier that appear in the import session. Cards with
        ' Price_Locked are skipped unless @Prepsat is 1.
        Dim cm As New SqlCommand("SELECT DISTINCT P.ID FROM IMPORT_DiffDatabase I JOIN SKLAD_Produkty P ON P.ID=I.IDProdukt WHERE I.IDSession=@S AND P.ID_Dodavatel=@D AND (@Prepsat=1 OR isnull(P.Price_Locked,0)=0)", Database.Connection)
        cm.Parameters.AddWithValue("@S", IDSession)
        cm.Parameters.AddWithValue("@D", IDDodavatel)
        cm.Parameters.AddWithValue("@Prepsat", If(PrepsatZamcene, 1, 0))
        ' IDs are collected and the reader is closed before the loop, so no reader stays open on
        ' the shared connection while each proposal runs its own commands.
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            While rd.Read
                IDs.Add(CInt(rd(0)))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        For Each ID In IDs
            ' Rounds to whole units or to 2 places, e.g. 123.456 becomes 123 or 123.46.
            NavrhnoutPultovouCenuProduktu(ID, If(Zaokrouhlit, 0, 2), IDArea)
        Next
    End Sub
End Class
End Namespace
