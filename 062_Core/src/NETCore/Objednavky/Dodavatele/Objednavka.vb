Namespace NETCore.Objednavky.Dodavatele
''' <summary>
''' Objednavky u dodavatelu: spolecne cteni drzi Core.Shared.Objednavky.Dodavatele.Objednavka
''' (038), tato trida je dedi a pridava rozhrani casti Objednavky (SetNew/GetInterface).
''' </summary>
Public Class Objednavka
    Inherits Core.[Shared].Objednavky.Dodavatele.Objednavka

    Private Shared iInterface As IxlezaInterface_Objednavky = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Objednavky)
        iInterface = Value
    End Sub

    Public Shared Function GetInterface() As IxlezaInterface_Objednavky
        Return iInterface
    End Function

    ''' <summary>Objednavka je vyrizena (OBJEDNAVKY.Je_Vyrizeno).</summary>
    Public Shared Property Uzavreno(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "Je_Vyrizeno")
        End Get
        Set(ByVal value As Boolean)
            ZapsatPriznak(ID, "Je_Vyrizeno", value)
        End Set
    End Property

    ''' <summary>Objednavka je odeslana dodavateli (OBJEDNAVKY.Je_Odeslano; pri odeslani i Datum_Odeslani, neni-li).</summary>
    Public Shared Property Odeslano(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "Je_Odeslano")
        End Get
        Set(ByVal value As Boolean)
            ZapsatPriznak(ID, "Je_Odeslano", value)
            If value Then
                Database.Execute("UPDATE OBJEDNAVKY SET Datum_Odeslani=getdate() WHERE ID=@ID AND Datum_Odeslani IS NULL", "@ID", ID)
            End If
        End Set
    End Property

    Private Shared Function Priznak(ByVal ID As Integer, ByVal Sloupec As String) As Boolean
        Return Val(Database.Scalar("SELECT isnull(" & Sloupec & ",0) FROM OBJEDNAVKY WHERE ID=@ID", "@ID", ID) & "") = 1
    End Function

    Private Shared Sub ZapsatPriznak(ByVal ID As Integer, ByVal Sloupec As String, ByVal Hodnota As Boolean)
        Database.Execute("UPDATE OBJEDNAVKY SET " & Sloupec & "=@H WHERE ID=@ID", "@H", If(Hodnota, 1, 0), "@ID", ID)
    End Sub

    ''' <summary>
    ''' Zalozi objednavku u dodavatele IDDodavatel (ID_Typ 2) strediska a skladu relace Session,
    ''' v mene IDMena s kurzem Kurz; Skupina je skupina objednavek (OBJEDNAVKY.Objednavky_Skupina).
    ''' Cislo je OBJ + rok + ID na pet mist. Vraci ID objednavky, -1 kdyz se nezalozila.
    ''' </summary>
    Public Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDodavatel As Integer, ByVal IDMena As Integer, ByVal Kurz As Double, Optional ByVal Skupina As String = "") As Integer
        Dim NewID As Integer = Database.NewID("OBJEDNAVKY")
        If NewID < 1 Then Return -1
        Dim cm As New SqlCommand("UPDATE OBJEDNAVKY SET ID_Typ=2, Datum=getdate(), Termin=getdate(), Cislo_Objednavky=@Cislo, ID_Kontakt=@D, ID_Prijemce=-1, " &
                                 "ID_Stredisko=@S, ID_Sklad=@K, ID_Mena=@HM, ID_MenaCizi=@M, Kurz=@Kurz, Skupina_Objednavek=@Sk, Je_Odeslano=0, Je_Vyrizeno=0, ID_Uzivatel=@U WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Cislo", "OBJ" & Now.Year & NewID.ToString.PadLeft(5, "0"c))
            cm.Parameters.AddWithValue("@D", IDDodavatel)
            cm.Parameters.AddWithValue("@S", Session.IDStredisko)
            cm.Parameters.AddWithValue("@K", Session.IDSklad)
            cm.Parameters.AddWithValue("@HM", Setting.SettingForMenaKurz.HlavniObchodniMena)
            cm.Parameters.AddWithValue("@M", IDMena)
            cm.Parameters.AddWithValue("@Kurz", If(Kurz = 0, 1.0, Kurz))
            cm.Parameters.AddWithValue("@Sk", If(Skupina, ""))
            cm.Parameters.AddWithValue("@U", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@ID", NewID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        Return NewID
    End Function

    ''' <summary>
    ''' Prida do objednavky IDObjednavka polozku zbozi skupiny IDSkupina od dodavatele IDDodavatel
    ''' (produkt dodavatele se zalozi, neni-li), skladove karty IDKarta (-1 zadna), Mnozstvi kusu za
    ''' cenu z ceniku dodavatele, s kodem a nazvem zbozi z minicrossu dodavatele. Vraci ID polozky.
    ''' </summary>
    Public Shared Function CreateItem(ByVal IDDodavatel As Integer, ByVal IDObjednavka As Integer, ByVal IDSkupina As Integer, ByVal IDKarta As Integer, Optional ByVal Mnozstvi As Double = 1) As Integer
        Dim IDProdukt As Integer = NETCore.Produkty.Produkt.GetID(IDSkupina, IDDodavatel, True)
        Dim Cena As Double = Partneri.Dodavatel.Cenik.Cena(IDSkupina, IDDodavatel)
        Dim Cross As Partneri.Minicross.Minicross = Partneri.Minicross.GetSupplierCodeFromIDSkupina(IDSkupina, IDDodavatel)
        Dim cm As New SqlCommand("INSERT INTO OBJEDNAVKY_Polozky (ID_Objednavka, ID_Produkt, ID_SkladKarta, Produkt_Text, Mnozstvi, Mnozstvi_Dodano, Mnozstvi_Zruseno, Cena_MJ_Cizi, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, Cizi_Kod, Cizi_Nazev) " &
                                 "SELECT @O, @P, @K, isnull(Kod_Zbozi,''), @M, 0, 0, @C, @C, @C*@M, @CK, @CN FROM SKLAD_Produkty WHERE ID=@G; SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@O", IDObjednavka)
            cm.Parameters.AddWithValue("@P", IDProdukt)
            cm.Parameters.AddWithValue("@K", IDKarta)
            cm.Parameters.AddWithValue("@M", Mnozstvi)
            cm.Parameters.AddWithValue("@C", Cena)
            cm.Parameters.AddWithValue("@G", IDSkupina)
            cm.Parameters.AddWithValue("@CK", Cross.CiziKod)
            cm.Parameters.AddWithValue("@CN", Cross.CiziNazev)
            Return CInt(Val(cm.ExecuteScalar() & ""))
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Dokonceni zalozene objednavky (po vlozeni polozek): zapise vznik do zaznamu zmen. True, kdyz
    ''' objednavka existuje.
    ''' </summary>
    Public Shared Function CommitOrderCreated(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer) As Boolean
        If IDDodavatel(ID) = -1 Then Return False
        ChangeLog.Logger.WriteLog(ID, ChangeLog.Enums.RecordTypes.Objednavka_Dodavatel, ChangeLog.Enums.RecordChangeTypes.Created, "Vytvoření objednávky: " & Cislo(ID))
        Return True
    End Function

    ''' <summary>Dodavatel objednavky (OBJEDNAVKY.ID_Kontakt); -1, kdyz objednavka neni.</summary>
    Public Shared Function IDDodavatel(ByVal ID As Integer) As Integer
        Dim v = Database.Scalar("SELECT ID_Kontakt FROM OBJEDNAVKY WHERE ID=@ID", "@ID", ID)
        If v Is Nothing OrElse IsDBNull(v) Then Return -1
        Return CInt(v)
    End Function

    ''' <summary>Prevede objednavku ID na dodavatele IDDodavatelNovy; True, kdyz se prevedla.</summary>
    Public Shared Function ZmenitDodavatele(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer, ByVal IDDodavatelNovy As Integer) As Boolean
        If Database.Execute("UPDATE OBJEDNAVKY SET ID_Kontakt=@D WHERE ID=@ID", "@D", IDDodavatelNovy, "@ID", ID) = 0 Then Return False
        ChangeLog.Logger.WriteLog(ID, ChangeLog.Enums.RecordTypes.Objednavka_Dodavatel, ChangeLog.Enums.RecordChangeTypes.Changed, "Změna dodavatele objednávky: " & Cislo(ID))
        Return True
    End Function
End Class
End Namespace
