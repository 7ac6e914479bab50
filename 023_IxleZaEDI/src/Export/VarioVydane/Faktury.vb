Imports System.Math

Namespace Export.VarioVydane

   ''' <summary>
   ''' Objektova reprezentace fakturovanych dokladu
   ''' </summary>
   ''' <remarks></remarks>
   Public Class Faktury
      ''' <summary>
      ''' do teto kolekce se akumuluji faktury
      ''' </summary>
      ''' <remarks></remarks>
      Private icol As Collection

      ''' <summary>
      ''' Zarazeni faktury FakturaID = primary key
      ''' </summary>
      ''' <param name="faktura"></param>
      ''' <remarks></remarks>
      Public Sub Add(ByVal faktura As Faktura)
         ' The integer FakturaID is converted to the string key. A later invoice whose ID is
         ' already present is skipped without notice. Invoices constructed with FakturaID -1 all
         ' share the key "-1", so only the first of them is kept.
         If icol.Contains(faktura.FakturaID) = False Then
            Me.icol.Add(faktura, faktura.FakturaID)
         End If
      End Sub

      ''' <summary>
      ''' Pocet faktur
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Public ReadOnly Property Count() As Integer
         Get
            Return icol.Count
         End Get
      End Property

      ''' <summary>
      ''' Contains is the default property, so faktury("17") returns a Boolean saying whether the
      ''' key exists, not the invoice. Use Item(key) to get the Faktura.
      ''' </summary>
      Default Public ReadOnly Property Contains(ByVal key As String) As Boolean
         Get
            Return icol.Contains(key)
         End Get
      End Property

      ''' <summary>
      ''' Faktura po indexu
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Public ReadOnly Property Item(ByVal index As Integer) As Faktura
         Get
            ' Collection indexes start at 1, so valid values run from 1 to Count and 0 throws.
            ' Item(5) with an Integer picks this overload and returns the fifth invoice, not the
            ' one with FakturaID 5. Pass the ID as a String to look it up by key.
            Return CType(Me.icol.Item(index), Faktura)
         End Get
      End Property

      ''' <summary>
      ''' Faktura po klici
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Public ReadOnly Property Item(ByVal key As String) As Faktura
         Get
            ' A key that is not present throws ArgumentException rather than returning Nothing, so
            ' check Contains first.
            Return CType(Me.icol.Item(key), Faktura)
         End Get
      End Property

      ''' <summary>
      ''' Inicializace nove kolekce faktur
      ''' </summary>
      ''' <remarks></remarks>
      Public Sub New()
         Me.icol = New Collection
      End Sub

      ''' <summary>
      ''' Vracej privatni kolekci jako takovou
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Public ReadOnly Property Colection() As Collection
         Get
            ' This returns the inner collection itself. Anything added through it skips the
            ' duplicate check in Add, and anything removed through it changes Count and Item.
            Return Me.icol
         End Get
      End Property


   End Class

   ''' <summary>
   ''' Vystavena faktura
   ''' </summary>
   ''' <remarks>Trida je naplnena z <see cref="FakturyDAO"></see> ze dvou tabulek FA a FAP</remarks>
   Public Class Faktura
      ''' <summary>
      ''' Pro pripad kdy odberatel je firma pak se zde ukladaji jeho hodnoty
      ''' </summary>
      ''' <remarks></remarks>
      Private iAdresaOdbNazev As String = ""
      Private iAdresaOdbUlice As String = ""
      Private iAdresaOdbMesto As String = ""
      Private iAdresaOdbPsc As String = ""
      Private iAdresaOdbStat As String = ""
      Private iAdresaOdbIco As String = ""
      Private iAdresaOdbDic As String = ""

      ''' <summary>
      ''' Adresa projektu pokud se lisi od odberatele
      ''' </summary>
      ''' <remarks></remarks>
      Private iAdresaPrjNazev As String = ""
      Private iAdresaPrjUlice As String = ""
      Private iAdresaPrjMesto As String = ""
      Private iAdresaPrjPsc As String = ""

      'Faturace v Cizi Mene
      Private iKurz As Double = 0

      Private iPoznamka As String = ""
      ''' <summary>
      ''' Zaokrouhleni v MENĚ 
      ''' </summary>
      ''' <remarks></remarks>
      Private iCastkaCelkemMena As Double = 0
      Private iCastkaZaokrouhleni As Double = 0
      Private iCastkaCizi As Double = 0


      ''' <summary>
      ''' Datum zmeny faktury v databazi
      ''' </summary>
      ''' <remarks></remarks>
      Private iDatumZmena As DateTime = Now

      ''' <summary>
      ''' Primary key pokud je v databazi tzn. je jenom ke cteni -1 pokud jenom do tabulky ukladame
      ''' </summary>
      ''' <remarks></remarks>
      Private iFakturaID As Integer = -1

      ''' <summary>
      ''' Text faktury Vytvarime na zaklade Textu zamestnance, jmena projektu, a datumu vystaveni Pokud nazev zamestnance neni nazev projektu je vyplnene
      ''' </summary>
      ''' <remarks></remarks>
      Private iText As String = ""

      ''' <summary>
      ''' P = primo z dokladu F = pri Fakturaci
      ''' </summary>
      ''' <remarks></remarks>
      Private iPZ As String = "P"

      ''' <summary>
      ''' N nebo A tedy Ano a Ne
      ''' </summary>
      ''' <remarks></remarks>
      Private iZauctovana As String = "A"

      ''' <summary>
      ''' Kolik faktury je uhrazeno
      ''' </summary>
      ''' <remarks></remarks>
      Private ikUhradeCM As Double = 0
      Private ikUhrade As Double = 0


      'sumaricka faktury
      ''' <summary>
      ''' Celkova cena vystaveneho dokladu
      ''' </summary>
      ''' <remarks></remarks>
      Private iCenaCelkem As Double = 0

      ''' <summary>
      ''' Cena s Dph Zakladni
      ''' </summary>
      ''' <remarks></remarks>
      Private iCenasDPHZakladni As Double = 0

      ''' <summary>
      ''' Dane v hodnote Zakladni
      ''' </summary>
      ''' <remarks></remarks>
      Private iCenaDPHZakladni As Double = 0

      ''' <summary>
      ''' Castka bez DPH
      ''' </summary>
      ''' <remarks></remarks>
      Private iCenabezDPHZakladni As Double = 0

      ''' <summary>
      ''' Snizena sazba ceny s dpH
      ''' </summary>
      ''' <remarks></remarks>
      Private iCenasDPHSnizena As Double = 0

      ''' <summary>
      ''' Dan
      ''' </summary>
      ''' <remarks></remarks>
      Private iCenaDPHSnizena As Double = 0

      ''' <summary>
      ''' Castka bez daneb v kniže
      ''' </summary>
      ''' <remarks></remarks>
      Private iCenabezDPHSnizena As Double = 0

      ''' <summary>
      ''' Urcuje sazbu v procentech 
      ''' </summary>
      ''' <remarks></remarks>
      Private iSazbaDPHZakladni As Integer = 20
      Private iSazbaDPHSnizena As Integer = 10

      ''' <summary>
      ''' Mena v jake je vystavena faktura
      ''' </summary>
      ''' <remarks></remarks>
      Private iMena As String = ""

      ''' <summary>
      ''' ID kontaktu, ktery VARIO nadefinuje v tabulce KONT
      ''' </summary>
      ''' <remarks></remarks>
      Private iKontaktID As Integer = -1

      ''' <summary>
      ''' Cislo tohoto kontaktu
      ''' </summary>
      ''' <remarks></remarks>
      Private iKontaktUcet As Integer = 1


      ''' <summary>
      ''' Zpusob dopravy jaky je uveden na fakture
      ''' </summary>
      ''' <remarks>Pokud by nebyl zadan pak bude druzak F</remarks>
      Private iZpusobDopravy As String = ""

      ''' <summary>
      ''' Zpusob Uhrady dokladu pokud by nebyl D Vychozi je Fakturace
      ''' </summary>
      ''' <remarks></remarks>
      Private iZpusobUhrady As String = ""

      ''' <summary>
      ''' Data v dokladu
      ''' </summary>
      ''' <remarks></remarks>
      Private iDatumSplatnost As DateTime = Now
      Private iDUZP As DateTime = Now
      Private iDatumVystaveni As DateTime = Now

      Private iKonstantniSymbol As String = ""
      Private iVariabilniSymbol As String = ""
      ''' <summary>
      ''' Interni cislo faktury POZOR musi obsahovat pouze Alfanumeric Chars - nedovoli PRE, POST apod.
      ''' </summary>
      ''' <remarks></remarks>
      Private iCisloFa As String = ""

      ''' <summary>
      ''' Typ Faktury - NT/KP/O
      ''' </summary>
      ''' <remarks>Zatim jenom NT ale v budoucnu asi OP a LP</remarks>
      Private iTypFaktury As String = ""
      ''' <summary>
      ''' textove oznameni Typu Faktury
      ''' </summary>
      ''' <remarks></remarks>
      Private iTypText As String = ""

      Private iZmenaID As Integer = 1

      ''' <summary>
      ''' Datum vytvoreni faktury v databazi
      ''' </summary>
      ''' <remarks></remarks>
      Private iDatumVytvoreni As DateTime = Now()

      ''' <summary>
      ''' Uchovava predkontaci jako takovou </summary>
      ''' <remarks>V zavislosti na verzi v pokladne Flyt mam jinak rozuctovanou HP !!! pokud by nastal problem
      ''' Faktura --> Vario pak je potreba aktualizovat i staticka data v DAO.FaRoz </remarks>
      Private iPredkontace As String = ""

      ''' <summary>
      ''' Vytvarim UJ ktera je potrebna pro rozeznani firmy - konrétní
      ''' Neni povinne, pole smi byt prazdne
      ''' </summary>
      ''' <remarks></remarks>
      Private iUcetniJednotka As String = ""

      ''' <summary>
      ''' Obsahuje kolekci Rozuctovani. Vytvarim trid Ucet. </summary>
      ''' <remarks>Pokud je klic shodny pak se zvysuje cena, jinak vytvarim noveho. Rozuctovani ma kolekci Ucet. Pokud by se opet jmeno shodovalo pak doslo k pricteni ceny</remarks>
      Private iRozuctovani As Rozuctovani

      ''' <summary>
      ''' Zatim v poli je DOMA</summary>
      ''' <remarks> 
      ''' Prvni testovaci fakturu nemel nikdo vyplnenu pravdepodobne bude DOMA
      ''' Nastavovana zavislostna tabulka s poli DRUH a NAZEV
      ''' </remarks>
      Private iCleneniDPH As String

      ''' <summary>
      ''' Kolekce polozek, ktera ma fakturu
      ''' </summary>
      ''' <remarks></remarks>
      Private iPolozky As Collection



      Private iIcDph As String

      ''' <summary>
      ''' Adresa klienta pokud je firma
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Public ReadOnly Property AdresaOdbNazev() As String
         Get
            Return iAdresaOdbNazev
         End Get
      End Property

      Public ReadOnly Property AdresaOdbUlice() As String
         Get
            Return iAdresaOdbUlice
         End Get
      End Property

      Public ReadOnly Property AdresaOdbMesto() As String
         Get
            Return iAdresaOdbMesto
         End Get
      End Property

      Public ReadOnly Property AdresaOdbPsc() As String
         Get
            Return iAdresaOdbPsc
         End Get
      End Property

      Public ReadOnly Property AdresaOdbStat() As String
         Get
            Return iAdresaOdbStat
         End Get
      End Property
      Public ReadOnly Property AdresaOdbIco() As String
         Get
            Return iAdresaOdbIco
         End Get
      End Property

      Public ReadOnly Property AdresaOdbDic() As String
         Get
            Return iAdresaOdbDic
         End Get
      End Property


      Public ReadOnly Property AdresaPrjNazev() As String
         Get
            Return iAdresaPrjNazev
         End Get
      End Property

      Public ReadOnly Property AdresaPrjUlice() As String
         Get
            Return iAdresaPrjUlice
         End Get
      End Property

      Public ReadOnly Property AdresaPrjMesto() As String
         Get
            Return iAdresaPrjMesto
         End Get
      End Property

      Public ReadOnly Property AdresaPrjPsc() As String
         Get
            Return iAdresaPrjPsc
         End Get
      End Property

      Public ReadOnly Property Kurz() As Double
         Get
            Return iKurz
         End Get
      End Property


      Public Property Poznamka() As String
         Get
            Return iPoznamka
         End Get
         Set(ByVal Value As String)
            iPoznamka = Value
         End Set
      End Property


      Public ReadOnly Property CastkaCelkemMena() As Double
         Get
            Return iCastkaCelkemMena
         End Get
      End Property

      Public ReadOnly Property CastkaZaokrouhleni() As Double
         Get
            Return iCastkaZaokrouhleni
         End Get
      End Property

      Public ReadOnly Property CastkaCizi() As Double
         Get
            Return iCastkaCizi
         End Get
      End Property

      Public ReadOnly Property DatumZmena() As Date
         Get
            Return iDatumZmena
         End Get
      End Property

      Public ReadOnly Property FakturaID() As Integer
         Get
            Return iFakturaID
         End Get
      End Property

      Public Property Text() As String
         Get
            Return iText
         End Get
         Set(ByVal Value As String)
            iText = Value
         End Set
      End Property


      Public ReadOnly Property PZ() As String
         Get
            Return iPZ
         End Get
      End Property

      Public ReadOnly Property Zauctovana() As String
         Get
            Return iZauctovana
         End Get
      End Property

      Public ReadOnly Property kUhradeCM() As Double
         Get
            Return ikUhradeCM
         End Get
      End Property

      Public ReadOnly Property kUhrade() As Double
         Get
            Return ikUhrade
         End Get
      End Property

      Public ReadOnly Property CenaCelkem() As Double
         Get
            Return iCenaCelkem
         End Get
      End Property

      Public ReadOnly Property CenasDPHZakladni() As Double
         Get
            Return iCenasDPHZakladni
         End Get
      End Property

      Public ReadOnly Property CenaDPHZakladni() As Double
         Get
            Return iCenaDPHZakladni
         End Get
      End Property

      Public ReadOnly Property CenabezDPHZakladni() As Double
         Get
            Return iCenabezDPHZakladni
         End Get
      End Property

      Public ReadOnly Property CenasDPHSnizena() As Double
         Get
            Return iCenasDPHSnizena
         End Get
      End Property

      Public ReadOnly Property CenaDPHSnizena() As Double
         Get
            Return iCenaDPHSnizena
         End Get
      End Property

      Public ReadOnly Property CenabezDPHSnizena() As Double
         Get
            Return iCenabezDPHSnizena
         End Get
      End Property

      Public ReadOnly Property SazbaDPHZakladni() As Integer
         Get
            Return iSazbaDPHZakladni
         End Get
      End Property

      Public ReadOnly Property SazbaDPHSnizena() As Integer
         Get
            Return iSazbaDPHSnizena
         End Get
      End Property


      Public ReadOnly Property Mena() As String
         Get
            Return iMena
         End Get
      End Property

      Public ReadOnly Property KontaktID() As Integer
         Get
            Return iKontaktID
         End Get
      End Property


      Public ReadOnly Property KontaktUcet() As Integer
         Get
            Return iKontaktUcet
         End Get
      End Property

      Public ReadOnly Property ZpusobDopravy() As String
         Get
            Return iZpusobDopravy
         End Get
      End Property


      Public ReadOnly Property ZpusobUhrady() As String
         Get
            Return iZpusobUhrady
         End Get
      End Property


      Public ReadOnly Property DatumSplatnost() As DateTime
         Get
            Return iDatumSplatnost
         End Get
      End Property


      Public ReadOnly Property DUZP() As DateTime
         Get
            Return iDUZP
         End Get
      End Property

      Public ReadOnly Property DatumVystaveni() As DateTime
         Get
            Return iDatumVystaveni
         End Get
      End Property


      Public ReadOnly Property KonstantniSymbol() As String
         Get
            Return iKonstantniSymbol
         End Get
      End Property

      Public ReadOnly Property VariabilniSymbol() As String
         Get
            Return iVariabilniSymbol
         End Get
      End Property

      Public ReadOnly Property CisloFA() As String
         Get
            Return iCisloFa
         End Get
      End Property

      Public ReadOnly Property TypFaktury() As String
         Get
            Return iTypFaktury
         End Get
      End Property

      Public ReadOnly Property TypText() As String
         Get
            Return iTypText
         End Get
      End Property

      Public ReadOnly Property ZmenaID() As Integer
         Get
            Return iZmenaID
         End Get
      End Property

      Public ReadOnly Property DatumVytvoreni() As DateTime
         Get
            Return iDatumVytvoreni
         End Get
      End Property

      Public ReadOnly Property Predkontace() As String
         Get
            Return iPredkontace
         End Get
      End Property


      Public ReadOnly Property UcetniJednotka() As String
         Get
            Return iUcetniJednotka
         End Get
      End Property

      ''' <summary>
      ''' The same instance is returned on every call, so splits added to it stay with this invoice.
      ''' </summary>
      Public ReadOnly Property Rozuctovani() As Rozuctovani
         Get
            Return iRozuctovani
         End Get
      End Property


      Public ReadOnly Property CleneniDPH() As String
         Get
            Return iCleneniDPH
         End Get
      End Property

      ''' <summary>
      ''' The live Collection is returned, not the Polozky class. Items put here follow no rate key
      ''' or duplicate rule unless the caller supplies a key.
      ''' </summary>
      Public ReadOnly Property Polozky() As Collection
         Get
            Return iPolozky
         End Get
      End Property

      Public ReadOnly Property IcDph() As String
         Get
            Return iIcDph
         End Get
      End Property

      ''' <summary>
      ''' Konstruktor faktury.
      ''' </summary>
      ''' <remarks></remarks>
      Public Sub New(ByVal _AdresaOdbNazev As String, ByVal _AdresaOdbUlice As String, ByVal _AdresaOdbMesto As String, _
      ByVal _AdresaOdbPsc As String, ByVal _AdresaOdbStat As String, ByVal _AdresaOdbIco As String, _
      ByVal _AdresaOdbDic As String, ByVal _AdresaPrjNazev As String, ByVal _AdresaPrjUlice As String, _
      ByVal _AdresaPrjMesto As String, ByVal _AdresaPrjPsc As String, ByVal _Kurz As Double, _
      ByVal _Poznamka As String, ByVal _CastkaZaokrouhleni As Double, ByVal _CastkaCizi As Double, _
      ByVal _DatumZmena As Date, ByVal _FakturaID As Integer, ByVal _Text As String, _
      ByVal _PZ As String, ByVal _Zauctovana As String, ByVal _kUhradeCM As Double, ByVal _kUhrade As Double, _
      ByVal _CenaCelkem As Double, ByVal _CenasDPHZakladni As Double, ByVal _CenaDPHZakladni As Double, _
      ByVal _CenabezDPHZakladni As Double, ByVal _CenasDPHSnizena As Double, ByVal _CenaDPHSnizena As Double, _
      ByVal _CenabezDPHSnizena As Double, ByVal _SazbaZakladni As Double, ByVal _SazbaSnizena As Double, _
      ByVal _Mena As String, ByVal _KontaktID As Integer, _
      ByVal _KontaktUcet As Integer, ByVal _ZpusobDopravy As String, ByVal _ZpusobUhrady As String, _
      ByVal _DatumSplatnost As DateTime, ByVal _DUZP As DateTime, ByVal _DatumVystaveni As DateTime, _
      ByVal _KonstantniSymbol As String, ByVal _VariabilniSymbol As String, ByVal _CisloFA As String, _
      ByVal _TypFA As String, ByVal _TypText As String, ByVal _DatumVytvoreni As DateTime, ByVal _Predkontace As String, ByVal _UcetniJednotka As String, _
      ByVal _CleneniDPH As String, ByVal _IcDph As String)
         Me.iAdresaOdbNazev = _AdresaOdbNazev
         Me.iAdresaOdbUlice = _AdresaOdbUlice
         Me.iAdresaOdbMesto = _AdresaOdbMesto
         Me.iAdresaOdbPsc = _AdresaOdbPsc
         Me.iAdresaOdbStat = _AdresaOdbStat
         Me.iAdresaOdbIco = _AdresaOdbIco
         Me.iAdresaOdbDic = _AdresaOdbDic

         Me.iAdresaPrjNazev = _AdresaPrjNazev
         Me.iAdresaPrjUlice = _AdresaPrjUlice
         Me.iAdresaPrjMesto = _AdresaPrjMesto
         Me.iAdresaPrjPsc = _AdresaPrjPsc

         Me.iKurz = _Kurz
         Me.iPoznamka = _Poznamka
         Me.iCastkaZaokrouhleni = _CastkaZaokrouhleni
         Me.iCastkaCizi = _CastkaCizi
         Me.iDatumZmena = _DatumZmena
         Me.iFakturaID = _FakturaID
         Me.iText = _Text
         Me.iPZ = _PZ
         Me.iZauctovana = _Zauctovana
         Me.ikUhradeCM = _kUhradeCM
         Me.ikUhrade = _kUhrade

         Me.iCenaCelkem = _CenaCelkem
         Me.iCenasDPHZakladni = _CenasDPHZakladni
         Me.iCenaDPHZakladni = _CenaDPHZakladni
         Me.iCenabezDPHZakladni = _CenabezDPHZakladni

         Me.iCenasDPHSnizena = _CenasDPHSnizena
         Me.iCenaDPHSnizena = _CenaDPHSnizena
         Me.iCenabezDPHSnizena = _CenabezDPHSnizena
         ' Rates arrive as Double and are rounded to whole percent with banker's rounding: 21.0
         ' gives 21, 12.5 gives 12 and 13.5 gives 14. A value outside the Integer range throws
         ' OverflowException.
         Me.iSazbaDPHZakladni = CInt(_SazbaZakladni)
         Me.iSazbaDPHSnizena = CInt(_SazbaSnizena)

         Me.iMena = _Mena
         Me.iKontaktID = _KontaktID
         Me.iKontaktUcet = _KontaktUcet
         Me.iZpusobDopravy = _ZpusobDopravy
         Me.iZpusobUhrady = _ZpusobUhrady
         Me.iDatumSplatnost = _DatumSplatnost
         Me.iDUZP = _DUZP
         Me.iDatumVystaveni = _DatumVystaveni
         Me.iKonstantniSymbol = _KonstantniSymbol
         Me.iVariabilniSymbol = _VariabilniSymbol
         ' CisloFA holds the result of GetAlfanumericChars, not _CisloFA as passed. Any matching
         ' against the source number must apply the same filter.
         Me.iCisloFa = PohodaVFA.Export.GetAlfanumericChars(_CisloFA)
         Me.iTypFaktury = _TypFA
         Me.iTypText = _TypText

         ' ZmenaID is always 1 for every Faktura made by this constructor.
         Me.iZmenaID = 1
         Me.iDatumVytvoreni = _DatumVytvoreni
         Me.iPredkontace = _Predkontace
         Me.iUcetniJednotka = _UcetniJednotka

         ' Each invoice gets its own empty Rozuctovani and item collection, so Rozuctovani and
         ' Polozky are never Nothing after construction. Callers fill them through the returned
         ' references.
         Me.iRozuctovani = New Rozuctovani
         Me.iCleneniDPH = _CleneniDPH
         iPolozky = New Collection
         iIcDph = _IcDph
      End Sub

   End Class

   ''' <summary>
   ''' Objektova pro rozuctovani faktury
   ''' </summary>
   ''' <remarks></remarks>
   Public Class Rozuctovani
      ''' <summary>
      ''' do teto kolekce se akumuluji ucty rozuctovani
      ''' </summary>
      ''' <remarks></remarks>
      Private icol As Collection

      ''' <summary>
      ''' Zarazeni uctu, klic je ucet, cena, faktura a sazba DPH
      ''' </summary>
      ''' <param name="_ucet"></param>
      ''' <remarks></remarks>
      Public Sub Add(ByVal _ucet As Ucet)
         ' The key joins account, amount, invoice ID and rate. An Ucet that matches an earlier one
         ' on all four is dropped and nothing is summed, so two equal splits to one account at one
         ' rate on one invoice keep only the first. Cena is turned into text with the current
         ' culture. For example, account X, amount 1500.5, invoice 42 and rate 21 give
         ' "X_1500,5_42_21" under a Czech culture and "X_1500.5_42_21" under an English one. Keys
         ' passed to Item(key) must therefore be built the same way, on the same culture.
         ' Collection keys ignore case, so accounts that differ only in letter case collide.
         If icol.Contains(_ucet.b & "_" & _ucet.Cena & "_" & _ucet.FakturaID & "_" & _ucet.PDHP) = False Then
            Me.icol.Add(_ucet, _ucet.b & "_" & _ucet.Cena & "_" & _ucet.FakturaID & "_" & _ucet.PDHP)
         End If
      End Sub

      ''' <summary>
      ''' Pocet uctu
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Public ReadOnly Property Count() As Integer
         Get
            Return icol.Count
         End Get
      End Property

      ''' <summary>
      ''' Ucet po indexu
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Default Public ReadOnly Property Item(ByVal index As Integer) As Ucet
         Get
            ' Both Item overloads are default. rozuctovani(1) returns the first account split, and
            ' rozuctovani(key) looks up by the joined key built in Add. An index outside 1 to
            ' Count or a missing key throws.
            Return CType(Me.icol.Item(index), Ucet)
         End Get
      End Property


      ''' <summary>
      ''' Predkontace po klici
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Default Public ReadOnly Property Item(ByVal key As String) As Ucet
         Get
            Return CType(Me.icol.Item(key), Ucet)
         End Get
      End Property

      ''' <summary>
      ''' Inicializace nove kolekce uctu
      ''' </summary>
      ''' <remarks></remarks>
      Public Sub New()
         Me.icol = New Collection
      End Sub

   End Class

   ''' <summary>
   ''' Jednotlive Ucty na ktere se rozuctovava
   ''' </summary>
   ''' <remarks></remarks>
   Public Class Ucet
      ''' <summary>
      ''' Castka na ucet
      ''' </summary>
      ''' <remarks></remarks>
      Private iCena As Double = 0
      Private iPDPH As Integer = 20

      ''' <summary>
      ''' Ucet
      ''' </summary>
      ''' <remarks></remarks>
      Private iUcet As String = ""

      Private iFakturaID As Integer = -1

      Public ReadOnly Property Cena() As Double
         Get
            Return iCena
         End Get

      End Property

      Public ReadOnly Property PDHP() As Integer
         Get
            Return iPDPH
         End Get

      End Property

      ''' <summary>
      ''' Returns the account passed to the constructor as _ucet. It forms the first part of the key
      ''' in Rozuctovani.Add.
      ''' </summary>
      Public ReadOnly Property b() As String

         Get
            Return iUcet
         End Get

      End Property

      Public ReadOnly Property FakturaID() As Integer
         Get
            Return iFakturaID
         End Get
      End Property

      Sub New(ByVal _Cena As Double, ByVal _pdph As Integer, ByVal _ucet As String, ByVal _fakturaid As Integer)
         iCena = _Cena
         iPDPH = _pdph
         iUcet = _ucet
         iFakturaID = _fakturaid
      End Sub
   End Class

#Region "Dane Polozky"

   ''' <summary>
   ''' Holds the tax items of one invoice keyed by rate, so at most one Polozka per rate. Unlike
   ''' Faktury and Rozuctovani, Add throws on a repeated key instead of skipping it.
   ''' </summary>
   Public Class Polozky
      ''' <summary>
      ''' do teto kolekce se akumuluji danove polozky z FAP a Nazev
      ''' </summary>
      ''' <remarks></remarks>
      Private icol As Collection

      ''' <summary>
      ''' Pridava danove polozky
      ''' </summary>
      ''' <param name="polozka">Polozka</param>
      ''' <remarks></remarks>
      Public Sub Add(ByVal polozka As Polozka)
         ' The rate is the key and there is no duplicate check. Adding a second Polozka with the
         ' same Sazba throws ArgumentException, so callers must test Contains with the rate as a
         ' String first.
         Me.icol.Add(polozka, polozka.Sazba)
      End Sub

      ''' <summary>
      ''' Pocet danovych polozek
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Public ReadOnly Property Count() As Integer
         Get
            Return icol.Count
         End Get
      End Property

      ''' <summary>
      ''' As in Faktury, the default property is Contains, so polozky("21") returns a Boolean, not
      ''' the item.
      ''' </summary>
      Default Public ReadOnly Property Contains(ByVal key As String) As Boolean
         Get
            Return icol.Contains(key)
         End Get
      End Property

      ''' <summary>
      ''' Danova polozka po indexu
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Public ReadOnly Property Item(ByVal index As Integer) As Polozka
         Get
            ' Indexes run from 1 to Count. Item(21) returns the 21st item, not the one at 21
            ' percent; for that, pass "21" to the String overload.
            Return CType(Me.icol.Item(index), Polozka)
         End Get
      End Property

      ''' <summary>
      ''' Danova polozka po klici
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Public ReadOnly Property Item(ByVal key As String) As Polozka
         Get
            ' A rate that is not present throws ArgumentException. Pass the rate as a String, for
            ' example "21".
            Return CType(Me.icol.Item(key), Polozka)
         End Get
      End Property

      ''' <summary>
      ''' Inicializace nove kolekce
      ''' </summary>
      ''' <remarks></remarks>
      Public Sub New()
         Me.icol = New Collection
      End Sub

      ''' <summary>
      ''' Vracej privatni kolekci jako takovou
      ''' </summary>
      ''' <value></value>
      ''' <returns></returns>
      ''' <remarks></remarks>
      Public ReadOnly Property Colection() As Collection
         Get
            ' This returns the inner collection itself. Items added through it need not be keyed
            ' by Sazba, and unkeyed items cannot be found by Contains or Item(key).
            Return Me.icol
         End Get
      End Property
   End Class

   ''' <summary>
   ''' Dane polozky jsou ve VARIO uchovavany v tabulce FAP a v ramci ni existuji 2 klice FakturaId a CDPH
   ''' </summary>
   ''' <remarks></remarks>
   Public Class Polozka
      ''' <summary>
      ''' sazba DPH v procentech
      ''' </summary>
      ''' <remarks></remarks>
      Private iSazba As Integer
      Private iZaklad As Double
      Private iDan As Double
      Private iSDani As Double

      Private iZakladCizi As Double
      Private iDanCizi As Double
      Private iSDaniCizi As Double

      Private iKurz As Double
      Private iIdMenaCizi As Integer
      Private iMenaCizi As String

      Public Sub New(ByVal sazba As Integer, ByVal zaklad As Double, ByVal dan As Double, _
      ByVal sDani As Double, ByVal zakladCizi As Double, ByVal danCizi As Double, ByVal sDaniCizi As Double, _
      ByVal Kurz As Double, ByVal IDMenaCizi As Integer, ByVal MenaCizi As String)
         Me.iSazba = sazba
         Me.iZaklad = zaklad
         Me.iDan = dan
         Me.iSDani = sDani
         Me.iZakladCizi = zakladCizi
         Me.iDanCizi = danCizi
         Me.iSDaniCizi = sDaniCizi
         Me.iKurz = Kurz
         Me.iIdMenaCizi = IDMenaCizi
         Me.iMenaCizi = MenaCizi
      End Sub

      Public Property Sazba() As Integer
         Get
            Return iSazba
         End Get
         Set(ByVal Value As Integer)
            ' The collection key is fixed when the item is added. Changing Sazba afterwards leaves
            ' the item filed under its old rate, so Contains and Item(key) with the new rate will
            ' not find it.
            iSazba = Value
         End Set
      End Property

      Public Property Zaklad() As Double
         Get
            Return iZaklad
         End Get
         Set(ByVal Value As Double)
            iZaklad = Value
         End Set
      End Property

      Public Property Dan() As Double
         Get
            Return iDan
         End Get
         Set(ByVal Value As Double)
            iDan = Value
         End Set
      End Property

      Public Property SDani() As Double
         Get
            Return iSDani
         End Get
         Set(ByVal Value As Double)
            iSDani = Value
         End Set
      End Property

      Public Property ZakladCizi() As Double
         Get
            Return iZakladCizi
         End Get
         Set(ByVal Value As Double)
            iZakladCizi = Value
         End Set
      End Property

      Public Property DanCizi() As Double
         Get
            Return iDanCizi
         End Get
         Set(ByVal Value As Double)
            iDanCizi = Value
         End Set
      End Property

      Public Property SDaniCizi() As Double
         Get
            Return iSDaniCizi
         End Get
         Set(ByVal Value As Double)
            iSDaniCizi = Value
         End Set
      End Property

      Public Property Kurz() As Double
         Get
            Return iKurz
         End Get
         Set(ByVal Value As Double)
            iKurz = Value
         End Set
      End Property

      Public Property IDMenaCizi() As Integer
         Get
            Return iIdMenaCizi
         End Get
         Set(ByVal Value As Integer)
            iIdMenaCizi = Value
         End Set
      End Property

      Public Property MenaCizi() As String
         Get
            Return iMenaCizi
         End Get
         Set(ByVal Value As String)
            iMenaCizi = Value
         End Set
      End Property

   End Class
#End Region
End Namespace
