Namespace NETCore.Warehouse
''' <summary>
''' Drzi rozhrani vydejek, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew).
''' </summary>
Public Class Vydejka
    Private Shared iInterface As IxlezaInterface_Vydejky = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Vydejky)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Vydejky
        Get
            Return iInterface
        End Get
    End Property
    ''' <summary>Volby zalozeni vydejky.</summary>
    Public Class CreateOptions
        Public Property Poznamka As String = ""
    End Class

    ''' <summary>
    ''' Zalozi vydejku odberateli IDOdberatel (prijemce IDPrijemce) ze skladu IDSklad s dnesnim datem
    ''' expedice (jako Core.Shared (038) Vydejka.Create); vraci jeji ID (-1 pri chybe).
    ''' </summary>
    Public Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDOdberatel As Integer, ByVal IDPrijemce As Integer, ByVal Druh As Enums.DruhVydeje,
                                  ByVal IDSklad As Integer, ByVal Prevod As Boolean, ByVal IDObjednavka As Integer, Optional ByVal Options As CreateOptions = Nothing) As Integer
        Dim ID As Integer = Prijemka.Zalozit(If(Prevod, Enums.DruhPohybu.PrevodZeSkladu, Enums.DruhPohybu.Vydej), Session, IDOdberatel, IDPrijemce, -1, Druh, IDSklad, IDObjednavka, Now)
        ' Vydejka, ktera jeste neni na zadnem dokladu, ma ID_Doklad -1 (jak ji hleda rucni fakturace vydejek).
        If ID > 0 Then IDDoklad(ID) = -1 : ZapsatMenuAUhradu(ID, IDOdberatel)
        If ID > 0 Then Database.Execute("UPDATE DOKLADY_Prijemky SET Datum_Expedice=getdate() WHERE ID=@ID", "@ID", ID)
        Return ID
    End Function

    ''' <summary>
    ''' Zapise vydejce ID menu a formu uhrady odberatele IDOdberatel jako Core.Shared (038) Vydejka.Create:
    ''' hlavni mena, cizi mena odberatele s jejim prodejnim kurzem a jeho vychozi forma uhrady.
    ''' </summary>
    Private Shared Sub ZapsatMenuAUhradu(ByVal ID As Integer, ByVal IDOdberatel As Integer)
        Dim IDMena As Integer = [Shared].Partneri.Partner.IDCurrency(IDOdberatel)
        Database.Execute("UPDATE DOKLADY_Prijemky SET ID_Mena=@Mena, ID_Mena_Cizi=@Cizi, Kurz=@Kurz, ID_FormaUhrady=@Forma WHERE ID=@ID", "@Mena", [Shared].WorldRegions.Currency.MainCurrency.ID, "@Cizi", IDMena,
                         "@Kurz", [Shared].WorldRegions.ExchangeRates.GetExchnageRate2([Shared].WorldRegions.ExchangeRates.UsingTypes.SellInvoice, IDMena, IDOdberatel).exRateSell, "@Forma", CInt([Shared].Partneri.Partner.FormaUhrady(IDOdberatel)), "@ID", ID)
    End Sub

    ''' <summary>
    ''' Prida na vydejku polozku produktu IDProdukt (karta IDSkladKarta); se Zpracovat ji vyda z
    ''' karty (snizi stav). Polozku zapise Core.Shared (038) Vydejka.CreateItem (ceny v mene vydejky i
    ''' cizi, DPH skupiny produktu, bez ni s BezDPH); Core k ni doplni jednotku, poznamku a vydejni cenu.
    ''' Vraci ID polozky (-1 pri nulovem mnozstvi nebo chybe).
    ''' </summary>
    Public Shared Function CreateItem(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDVydejka As Integer, ByVal IDProdukt As Integer, ByVal IDSkladKarta As Integer, ByVal IDMJ As Integer,
                                      ByVal Mnozstvi As Double, ByVal Poznamka As String, ByVal CenaVydejni As Double, ByVal PC As Double, ByVal MOC As Double, ByVal IDMenaCeny As Integer,
                                      ByVal SlevaProcenta As Double, ByVal BezDPH As Boolean, ByVal IDVyrobek As Integer, ByVal Zpracovat As Boolean, Optional ByVal IDObjednavka As Integer = -1,
                                      Optional ByVal IDPripad As Integer = -1, Optional ByVal IDObjednavkaPolozka As Integer = -1, Optional ByVal IDProdejce As Integer = -1, Optional ByVal IDParentItem As Integer = -1, Optional ByVal Negate As Boolean = False,
                                      Optional ByVal IDReklamace As Integer = -1, Optional ByVal IDOriginItem As Integer = -1, Optional ByVal IDVratka As Integer = -1, Optional ByVal IDVratkaPolozka As Integer = -1, Optional ByVal IDSklad As Integer = -1, Optional ByVal IDPozice As Integer = -1) As Integer
        Dim ID As Integer = [Shared].NETCore.Sklad.Vydejka.CreateItem(IDVydejka, IDProdukt, IDSkladKarta, IDMJ, Mnozstvi, Poznamka, CenaVydejni, PC, MOC, IDMenaCeny, SlevaProcenta, BezDPH, IDVyrobek, Zpracovat,
                                                                      IDObjednavka, IDPripad, IDObjednavkaPolozka, IDProdejce, IDParentItem, Negate, IDReklamace, IDOriginItem, IDVratka, IDVratkaPolozka, If(IDSklad > 0, IDSklad, Session.IDSklad))
        If ID > 0 Then Database.Execute("UPDATE DOKLADY_Polozky SET ID_MJednotka=@MJ, Poznamka=@Poznamka, Cena_MJ_Nakupni=@Cena WHERE ID=@ID", "@MJ", IDMJ, "@Poznamka", Poznamka & "", "@Cena", CenaVydejni, "@ID", ID)
        Return ID
    End Function

    ''' <summary>Interni vydejka (DOKLADY_Prijemky.Je_Interni = 1).</summary>
    Public Shared Property InterniVydejka(ByVal IDVydejka As Integer) As Boolean
        Get
            Return Val(Database.Scalar("SELECT isnull(Je_Interni,0) FROM DOKLADY_Prijemky WHERE ID=@ID", "@ID", IDVydejka) & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Database.Execute("UPDATE DOKLADY_Prijemky SET Je_Interni=@Je WHERE ID=@ID", "@Je", If(value, 1, 0), "@ID", IDVydejka)
        End Set
    End Property

    ''' <summary>Číslo výdejky (DOKLADY_Prijemky.Cislo).</summary>
    Public Shared Function Cislo(ByVal ID As Integer) As String
        Return Trim(Core.NETCore.Database.Scalar("SELECT Cislo FROM DOKLADY_Prijemky WHERE ID=@ID", "@ID", ID) & "")
    End Function

    ''' <summary>Cizí měna výdejky (DOKLADY_Prijemky.ID_Mena_Cizi), 0 když žádná.</summary>
    Public Shared Function IDMenaCizi(ByVal ID As Integer) As Integer
        Return CInt(Val(Core.NETCore.Database.Scalar("SELECT isnull(ID_Mena_Cizi, 0) FROM DOKLADY_Prijemky WHERE ID=@ID", "@ID", ID) & ""))
    End Function
    Private Shared Function Hodnota(ByVal Sloupec As String, ByVal ID As Integer) As Object
        Return Database.Udaj("DOKLADY_Prijemky", Sloupec, ID)
    End Function

    ''' <summary>Sklad vydejky (DOKLADY_Prijemky.ID_Sklad).</summary>
    Public Shared Function IDSklad(ByVal ID As Integer) As Integer
        Return CInt(Val(Hodnota("ID_Sklad", ID) & ""))
    End Function

    ''' <summary>Datum vydejky; Nothing, kdyz neni.</summary>
    Public Shared Function Datum(ByVal ID As Integer) As Object
        Dim v As Object = Hodnota("Datum", ID)
        If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
        Return v
    End Function

    ''' <summary>Doklad (DOKLADY), k nemuz vydejka patri; -1 zadny.</summary>
    Public Shared Property IDDoklad(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_Doklad", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_Doklad", value)
        End Set
    End Property

    ''' <summary>Vsechny polozky vydejky IDVydejka prevede na doklad IDDoklad a vydejku k nemu priradi.</summary>
    Public Shared Sub VydejkaDoDokladu(ByVal IDDoklad As Integer, ByVal IDVydejka As Integer)
        Database.Execute("UPDATE DOKLADY_Polozky SET ID_Doklad=@Doklad WHERE ID_Prijemka=@Vydejka", "@Doklad", IDDoklad, "@Vydejka", IDVydejka)
        Vydejka.IDDoklad(IDVydejka) = IDDoklad
    End Sub

    ''' <summary>Polozku vydejky IDPolozka prevede na doklad IDDoklad.</summary>
    Public Shared Sub PolozkaDoDokladu(ByVal IDDoklad As Integer, ByVal IDPolozka As Integer)
        Database.Execute("UPDATE DOKLADY_Polozky SET ID_Doklad=@Doklad WHERE ID=@ID", "@Doklad", IDDoklad, "@ID", IDPolozka)
    End Sub


    ''' <summary>Odberatel vydejky (DOKLADY_Prijemky.ID_Dodavatel, u vydejky odberatel); bez nej -1.</summary>
    Public Shared Property IDOdberatel(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_Dodavatel", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_Dodavatel", value)
        End Set
    End Property

    ''' <summary>Objednatel vydejky (DOKLADY_Prijemky.ID_Objednatel); bez nej -1.</summary>
    Public Shared Property IDObjednatel(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_Objednatel", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_Objednatel", value)
        End Set
    End Property

    ''' <summary>Prijemce vydejky (DOKLADY_Prijemky.ID_Prijemce); bez nej -1.</summary>
    Public Shared Property IDPrijemce(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_Prijemce", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_Prijemce", value)
        End Set
    End Property

    ''' <summary>Doprava vydejky (DOKLADY_Prijemky.ID_Doprava); bez ni -1.</summary>
    Public Shared Property IDDoprava(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_Doprava", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_Doprava", value)
        End Set
    End Property

    ''' <summary>Vytistena vydejka (DOKLADY_Prijemky.Printed = 1); zapis True zaznamena i kdy a kdo tiskl.</summary>
    Public Shared Property Tisknuto(ByVal ID As Integer) As Boolean
        Get
            Return Val(Sloupec(ID, "Printed", 0)) = 1
        End Get
        Set(ByVal value As Boolean)
            Database.Execute("UPDATE DOKLADY_Prijemky SET Printed=@P, Printed_Date=CASE WHEN @P=1 THEN GetDate() ELSE Printed_Date END, Printed_IDUzivatel=CASE WHEN @P=1 THEN @U ELSE Printed_IDUzivatel END WHERE ID=@ID", "@P", If(value, 1, 0), "@U", CurrentConnection.mdCurrent.User.ID, "@ID", ID)
        End Set
    End Property

    ''' <summary>Hodnota sloupce Nazev vydejky ID (nazev jen z clenu teto tridy); bez hodnoty Vychozi.</summary>
    Private Shared Function Sloupec(ByVal ID As Integer, ByVal Nazev As String, ByVal Vychozi As Object) As Object
        Return Database.Udaj("DOKLADY_Prijemky", Nazev, ID, Vychozi)
    End Function

    Private Shared Sub ZapsatSloupec(ByVal ID As Integer, ByVal Nazev As String, ByVal Hodnota As Object)
        Database.ZapsatUdaj("DOKLADY_Prijemky", Nazev, ID, Hodnota)
    End Sub

    ''' <summary>
    ''' Stornuje vydejku ID: zapise storno (Je_Storno, datum, uzivatel, duvod) a s VratitNaSklad vrati
    ''' mnozstvi jejich zapsanych polozek (PrijmutoNaSklad = 1) na skladove karty. Stornovanou vydejku
    ''' znovu nestornuje; vraci True, kdyz storno zapsal.
    ''' </summary>
    Public Shared Function Storno(ByVal ID As Integer, ByVal Duvod As String, ByVal VratitNaSklad As Boolean) As Boolean
        If Database.Execute("UPDATE DOKLADY_Prijemky SET Je_Storno=1, Je_Storno_Datum=getdate(), Je_Storno_Uzivatel=@U, Je_Storno_Duvod=@Duvod WHERE ID=@ID AND isnull(Je_Storno,0)=0", "@U", CurrentConnection.mdCurrent.User.ID, "@Duvod", Duvod & "", "@ID", ID) < 1 Then Return False
        If VratitNaSklad Then VratitZapsaneNaSklad(ID)
        Return True
    End Function

    ''' <summary>Forma uhrady vydejky (DOKLADY_Prijemky.ID_FormaUhrady); bez ni -1.</summary>
    Public Shared Function IDFormaUhrady(ByVal ID As Integer) As Integer
        Return CInt(Val(Sloupec(ID, "ID_FormaUhrady", -1)))
    End Function

    ''' <summary>Castka vydejky v jeji mene: soucet polozek po sleve v cizi mene.</summary>
    Public Shared Function CastkaCizi(ByVal ID As Integer) As Double
        Return [Shared].NETCore.Sklad.Vydejka.CastkaCizi(ID)
    End Function

    ''' <summary>Vydejka je v cizi mene (ID_Mena_Cizi jina nez hlavni obchodni mena).</summary>
    Public Shared Function JeZahranicni(ByVal ID As Integer) As Boolean
        Dim m As Integer = IDMenaCizi(ID)
        Return m > 0 AndAlso m <> Setting.SettingForMenaKurz.HlavniObchodniMena
    End Function

    ''' <summary>Posledni tiskopis, kterym byla vydejka vytistena nebo odeslana (DOKLADY_Prijemky.ID_LastReport); -1 zadny.</summary>
    Public Shared Property IDLastReport(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_LastReport", -1)))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_LastReport", value)
        End Set
    End Property

    ''' <summary>
    ''' Ulozi do vydejky stav odberatele v dobe tisku: jeho neuhrazene pohledavky (vydane doklady bez uhrady)
    ''' a soucet jeho bonusovych bodu (SYSTEM_Kontakty_BonusPoints).
    ''' </summary>
    Public Shared Sub UlozitDoVydejkyAktualniStavPohledavekaBonusovychBodu(ByVal ID As Integer)
        Database.Execute("UPDATE DOKLADY_Prijemky SET " &
                         "StavPohledavek=(SELECT isnull(sum(isnull(D.Castka,0) - isnull((SELECT sum(U.Castka) FROM DOKLADY_Uhrady U WHERE U.ID_Doklad=D.ID),0)),0) FROM DOKLADY D WHERE D.ID_Kontakt=DOKLADY_Prijemky.ID_Dodavatel AND D.ID_TypDokladu=@Typ AND isnull(D.Je_Storno,0)=0), " &
                         "StavBonusovychBodu=(SELECT isnull(sum(B.Points),0) FROM SYSTEM_Kontakty_BonusPoints B WHERE B.ID_Partner=DOKLADY_Prijemky.ID_Dodavatel) WHERE ID=@ID", "@Typ", CInt(Doklady.Vydane.Enums.Typy.Vydane), "@ID", ID)
    End Sub
End Class
End Namespace
