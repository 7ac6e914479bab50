' Creates customer orders and their items. CreateFromAnotherStore fills a newly allocated
' OBJEDNAVKY row as an inter-warehouse order. CreateItem inserts one product item priced from its
' arguments. CommitOrderCreated writes the order total from the items, so the order is header,
' then items, then commit, as ObjednavkyVykryti does it.
Namespace NETCore.Objednavky.Odberatele
Partial Public Class Objednavka
    ''' <summary>
    ''' Zalozi ve skladu IDSkladZdroj (a jeho stredisku) objednavku odberatele, kterou sklad IDSklad
    ''' relace Session objednal meziskladovou objednavkou IDObjednavkaDodavatel (jeji cislo je cislem
    ''' objednavky odberatele). Vraci ID objednavky, -1 kdyz se nezalozila.
    ''' </summary>
    Public Shared Function CreateFromAnotherStore(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDSklad As Integer, ByVal IDSkladZdroj As Integer, ByVal Poznamka As String, ByVal IDObjednavkaDodavatel As Integer) As Integer
        ' The header is written by UPDATE, not INSERT, so it relies on a row with this ID; an ID
        ' below 1 stops here.
        Dim NewID As Integer = Database.NewID("OBJEDNAVKY")
        If NewID < 1 Then Return -1
        ' The order sits in the source warehouse IDSkladZdroj and its centre. The Zdroj columns
        ' get the requesting warehouse IDSklad and the Session centre. Both currencies are the
        ' main currency with Kurz 1, and a missing source order leaves the customer number NULL.
        Dim cm As New SqlCommand("UPDATE OBJEDNAVKY SET ID_Typ=1, Datum=getdate(), Termin=getdate(), Cislo_Objednavky=@Cislo, " &
                                 "Cislo_Objednavky_Odberatele=(SELECT Cislo_Objednavky FROM OBJEDNAVKY WHERE ID=@OD), ID_Kontakt=-1, ID_Objednatel=-1, ID_Prijemce=-1, " &
                                 "ID_Stredisko=@S, ID_Sklad=@K, ID_Mena=@HM, ID_MenaCizi=@HM, Kurz=1, Poznamka=@P, Je_Vyrizeno=0, ID_Uzivatel=@U, " &
                                 "Meziskladova=1, ID_SkladZdroj=@KZ, ID_StrediskoZdroj=@SZ WHERE ID=@ID", Database.Connection)
        Try
            ' NewID 42 gives "WOBJ", the four-digit year, then "00042". PadLeft never truncates,
            ' so 123456 stays six digits.
            cm.Parameters.AddWithValue("@Cislo", "WOBJ" & Now.Year & NewID.ToString.PadLeft(5, "0"c))
            cm.Parameters.AddWithValue("@OD", IDObjednavkaDodavatel)
            cm.Parameters.AddWithValue("@S", Warehouse.Sklady.IDStredisko(IDSkladZdroj))
            cm.Parameters.AddWithValue("@K", IDSkladZdroj)
            cm.Parameters.AddWithValue("@HM", Setting.SettingForMenaKurz.HlavniObchodniMena)
            cm.Parameters.AddWithValue("@P", If(Poznamka, ""))
            ' The user comes from CurrentConnection, while the centre comes from Session.
            cm.Parameters.AddWithValue("@U", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@KZ", IDSklad)
            cm.Parameters.AddWithValue("@SZ", Session.IDStredisko)
            cm.Parameters.AddWithValue("@ID", NewID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        Return NewID
    End Function

    ''' <summary>
    ''' Prida do objednavky IDObjednavka polozku produktu IDProdukt: Mnozstvi, z toho Zrusit zruseno,
    ''' cena za MJ CenaMJ a po sleve CenaMJPoSleve (v mene objednavky), sleva SlevaProcenta. Vraci ID polozky.
    ''' </summary>
    Public Shared Function CreateItem(ByVal IDObjednavka As Integer, ByVal IDProdukt As Integer, ByVal Mnozstvi As Double, ByVal Zrusit As Double, ByVal CenaMJ As Double, ByVal CenaMJPoSleve As Double, ByVal SlevaProcenta As Double) As Integer
        ' INSERT…SELECT adds a row only when the product exists. Otherwise SCOPE_IDENTITY is NULL
        ' and the result is 0. Cena_Celkem_PoSleve is CenaMJPoSleve × Mnozstvi, so 3 × 12.5 gives
        ' 37.5. Base Cena_MJ and the foreign totals are left unset.
        Dim cm As New SqlCommand("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, ID_SkladKarta, ID_TypPolozky, Produkt_Text, Mnozstvi, Mnozstvi_Dodano, Mnozstvi_Zruseno, " &
                                 "Cena_MJ_Cizi, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, Sleva_Procenta, Neobjednavat, workstateID) " &
                                 "SELECT @O, @P, -1, 1, isnull(Kod_Zbozi,''), @M, 0, @Z, @C, @CS, @CS*@M, @S, 0, 0 FROM SKLAD_Produkty WHERE ID=@P; SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@O", IDObjednavka)
            cm.Parameters.AddWithValue("@P", IDProdukt)
            cm.Parameters.AddWithValue("@M", Mnozstvi)
            cm.Parameters.AddWithValue("@Z", Zrusit)
            cm.Parameters.AddWithValue("@C", CenaMJ)
            cm.Parameters.AddWithValue("@CS", CenaMJPoSleve)
            cm.Parameters.AddWithValue("@S", SlevaProcenta)
            ' The identity is read through its text and Val, so NULL becomes 0.
            Return CInt(Val(cm.ExecuteScalar() & ""))
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Polozka IDPolozka se u dodavatele neobjednava (OBJEDNAVKY_Polozky.Neobjednavat).</summary>
    Public Shared Property Neobjednavat(ByVal IDPolozka As Integer) As Boolean
        Get
            ' isnull makes a NULL flag read False.
            Return Val(Database.Scalar("SELECT isnull(Neobjednavat,0) FROM OBJEDNAVKY_Polozky WHERE ID=@ID", "@ID", IDPolozka) & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Database.Execute("UPDATE OBJEDNAVKY_Polozky SET Neobjednavat=@H WHERE ID=@ID", "@H", If(value, 1, 0), "@ID", IDPolozka)
        End Set
    End Property

    ''' <summary>Dokonceni zalozene objednavky (po vlozeni polozek): castka objednavky je soucet jejich polozek. True, kdyz objednavka existuje.</summary>
    Public Shared Function CommitOrderCreated(ByVal ID As Integer) As Boolean
        ' The total is summed from Cena_Celkem_PoSleve into Castka_Cizi, so items of 37.5 and 12.5
        ' give 50. An order without items gets NULL and still returns True.
        Return Database.Execute("UPDATE OBJEDNAVKY SET Castka_Cizi=(SELECT sum(isnull(Cena_Celkem_PoSleve,0)) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka=@ID) WHERE ID=@ID", "@ID", ID) > 0
    End Function
End Class
End Namespace
