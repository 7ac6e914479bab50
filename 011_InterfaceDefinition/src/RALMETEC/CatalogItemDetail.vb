Namespace RALMETEC

  ''' <summary>
  ''' Instances are serialized, so any new field must be serializable too.
  ''' </summary>
  <Serializable()> _
  Public Class CatalogItemStockStates


#Region " Proměnné "

    ''' <summary>ID hlavni sklad</summary>
    Public Sklad_Hlavni_ID As Integer = -1
    ''' <summary>Dispozice na hlavni sklad</summary>
    Public Sklad_Hlavni_Dispozice As Double = 0
    ''' <summary>Název hlavni sklad</summary>
    Public Sklad_Hlavni_Nazev As String = String.Empty


    ''' <summary>Dispozice distributor /pokud je tedy pouziti distribuce</summary>
    Public Sklad_Dodavatel_Dispozice As Double = 0

#End Region


#Region " COnstructor "
    ''' <summary>
    ''' All fields start at their declared defaults: an ID of -1, zero stock and empty collections.
    ''' </summary>
    Sub New()

    End Sub
#End Region

#Region " Collection and methods for manipulating with them "


    ''' <summary>Kolekce skladu ze statickych</summary>
    Public Sklady As New SortedList(Of Integer, Double)

    ''' <summary>Kolekce distributor skladu</summary>
    Public SkladyDS As New SortedList(Of Integer, Double)

    ''' <summary>Kolekce skladu nesoucich distributor nazvem skladu</summary>
    Public SkladyDSB As New SortedList(Of String, Double)

    ''' <summary>
    ''' This makes a copy with its own three lists, so adding or removing warehouses on the copy
    ''' leaves this instance unchanged. The keys come from an existing SortedList, so they are
    ''' distinct and Add cannot fail on duplicates.
    ''' </summary>
    Public Function Clone() As CatalogItemStockStates
      Dim new_objekt As New CatalogItemStockStates

      ' Překopíruju klasické proměnné
      new_objekt.Sklad_Hlavni_ID = Sklad_Hlavni_ID
      new_objekt.Sklad_Hlavni_Dispozice = Sklad_Hlavni_Dispozice
      new_objekt.Sklad_Hlavni_Nazev = Sklad_Hlavni_Nazev

      new_objekt.Sklad_Dodavatel_Dispozice = Sklad_Dodavatel_Dispozice


      ' Překopíruju klasické statické sklady
      Dim key_Sklady As Integer
      ' Entries are added in key order, matching the source ordering.
      For Each key_Sklady In Sklady.Keys
        new_objekt.Sklady.Add(key_Sklady, Sklady(key_Sklady))
      Next
      ' Překopíruju klasické distributor sklady
      Dim key_SkladyDS As Integer
      For Each key_SkladyDS In SkladyDS.Keys
        new_objekt.SkladyDS.Add(key_SkladyDS, SkladyDS(key_SkladyDS))
      Next

      ' Překopíruju distributor sklady
      Dim key_SkladyDSB As String
      For Each key_SkladyDSB In SkladyDSB.Keys
        new_objekt.SkladyDSB.Add(key_SkladyDSB, SkladyDSB(key_SkladyDSB))
      Next

      Return new_objekt
    End Function
#End Region

#Region " Zjišťování počtů na skladu "


    ''' <summary>Vrati pokud je sklad dostupny z pohledu uzivatele - novy zpusob</summary>
    ''' <param name="ss">Dostupne sklady pro uzivatele</param>
    ''' <param name="WithDistributorStock">Jestli vracet i dodavatelskou dispozici</param>
    Default Public ReadOnly Property IsOnStock(ByVal ss As StockViewSetting, ByVal WithDistributorStock As Boolean) As Boolean
      Get

        ' Součet dispozice, kterou má uživatel přidělenou
        Dim Dispozice As Decimal = 0

        ' Pokud jsou k dispozici nejake sklady
        If Sklady.Count > 0 Then
          ' Projdu vsechny sklady
          For Each si As StockItem In ss.Items
            ' 20080807 - pokud jsou sklady distributivní /nejsou skladem dodavatele tak nemají být vyčtené /pokud ho nechci tak je musim vynechat
            If WithDistributorStock Then
              ' Normálně pripočtu
              Try
                ' A SortedList indexer throws when the key is absent, so a warehouse the item has
                ' no record for adds nothing.
                Dispozice += Sklady(si.ID)
              Catch
              End Try
              ' Pokud nemám distributorske sklady tak vynecham ty distributivni
            ElseIf Not si.Distributive Then
              ' Without distributor stock, distributive warehouses are skipped entirely, even if
              ' the item has stock there.
              Try
                Dispozice += Sklady(si.ID)
              Catch
              End Try
            End If
          Next
        End If

        ' 20080807 - pridam vyčtení stavu dostupného pro distributor /pokud je to požadováno
        If WithDistributorStock Then
          ' Vratim pres selectovanou dispozici plus distributor disposition
          Return (Dispozice + Me.Sklad_Dodavatel_Dispozice) > 0
        Else
          ' Pokud je pouze vyber dispozice pro uzivatele
          Return Dispozice > 0
        End If

      End Get
    End Property

    ''' <summary>Vrati pokud je sklad jakkoliv dostupny</summary>
    ''' <param name="WithDistributorStock">Jestli je vybrana dispozice i z distributor skladu</param>
    Default Public ReadOnly Property IsOnStock(ByVal WithDistributorStock As Boolean) As Boolean
      Get
        ' Součet dispozice, kterou má uživatel přidělenou
        Dim Dispozice As Decimal = 0
        ' Jdu pres dostupne sklady
        For Each predpoklad As Double In Sklady.Values
          Dispozice += predpoklad
        Next

        ' 20080807 - pridam vyčtení stavu dostupného pro distributor /pokud je to požadováno
        If WithDistributorStock Then
          ' Vratim pres selectovanou dispozici plus distributor disposition
          Return (Dispozice + Me.Sklad_Dodavatel_Dispozice) > 0
        Else
          ' Pokud je pouze vyber dispozice pro uzivatele
          Return Dispozice > 0
        End If
      End Get
    End Property

    ''' <summary>Vrati hodnotu pro třídění pokud je položka na skladu ve zvoleném skladu tak první jinak 0</summary>
    ''' <param name="ss">Dostupne sklady</param>
    ''' <param name="userStockID">ID vychoziho zvoleneho skladu uzivatele</param>
    Public ReadOnly Property OnStockSortValue(ByVal ss As StockViewSetting, ByVal userStockID As Integer) As String
      Get
        ' Předpokladám že položka není na skladu
        Dim sortValue As String = "1"

        ' Součet dispozice, kterou má uživatel přidělenou
        Dim Dispozice As Decimal = 0

        ' Pokud jsou k dispozici nejake sklady
        If Sklady.Count > 0 Then

          For Each si As StockItem In ss.Items
            ' The user's own warehouse sets only the first character and is left out of the sum.
            ' If userStockID is not among ss.Items, the first character stays "1".
            If userStockID = si.ID Then
              Try
                sortValue = IIf(Sklady(si.ID) > 0, "0", "1")
              Catch
                ' Předpokladám že položka není na skladu
                sortValue = "1"

              End Try
            Else
              ' 20080807 - pokud jsou sklady distributivní /nejsou skladem dodavatele tak nemají být vyčtené /pokud ho nechci tak je musim vynechat
              Try
                ' Every other listed warehouse is summed here, distributive ones included.
                Dispozice += Sklady(si.ID)
              Catch
              End Try
            End If
          Next
        End If

        ' Each character is "0" when that stock level is positive and "1" otherwise, so an
        ' ascending sort puts stocked items first. The order is the user's warehouse, then the
        ' other listed warehouses, then the supplier. For example, the user's warehouse at 3, the
        ' others at 0 and the supplier at 2 give "010".
        sortValue = sortValue & IIf(Dispozice > 0, "0", "1") & IIf(Me.Sklad_Dodavatel_Dispozice > 0, "0", "1")

        Return sortValue
      End Get
    End Property

    ''' <summary>Vrati hodnotu pro třídění pokud je položka na skladu ve zvoleném skladu tak první jinak 0
    '''  Nynik pri razeni bere pouze kustmer lokalni sklad !!!
    ''' </summary>
    ''' <param name="ss">Dostupne sklady</param>
    ''' <param name="userStockID">ID vychoziho zvoleneho skladu uzivatele</param>
    Public Function VELVALOROnStockSortValue(ByVal ss As StockViewSetting, ByVal userStockID As Integer) As String
      ' Předpokladám že položka není na skladu
      Dim OnStockSortValue As String = "1"

      ' Součet dispozice, kterou má uživatel přidělenou
      Dim Dispozice As Decimal = 0

      ' Součet dispozice, kterou má uživatel přidělenou z distributor skladů
      Dim DispoziceDS As Decimal = 0

      ' Pokud jsou k dispozici nejake sklady
      If Sklady.Count > 0 Then

        For Each si As StockItem In ss.Items
          If userStockID = si.ID Then
            Try
              OnStockSortValue = IIf(Sklady(si.ID) > 0, "0", "1")
            Catch
              ' Předpokladám že položka není na skladu
              OnStockSortValue = "1"

            End Try
          Else
            ' 20080807 - pokud jsou sklady distributivní /nejsou skladem dodavatele tak nemají být vyčtené /pokud ho nechci tak je musim vynechat
            If Not si.Distributive Then
              Try
                Dispozice += Sklady(si.ID)
              Catch
                Dispozice += 0
              End Try
            Else
              Try
                DispoziceDS += Sklady(si.ID)
              Catch
                DispoziceDS += 0
              End Try
            End If
          End If
        Next
      End If

      ' This gives four characters: the user's warehouse, other non-distributive warehouses,
      ' distributive warehouses, then the supplier. For example, 0 in the user's warehouse, 4
      ' elsewhere, 0 distributive and 1 at the supplier give "1010". Callers sorting on this must
      ' not mix it with OnStockSortValue keys, which have three characters.
      VELVALOROnStockSortValue = OnStockSortValue & IIf(Dispozice > 0, "0", "1") & IIf(DispoziceDS > 0, "0", "1") & IIf(Me.Sklad_Dodavatel_Dispozice > 0, "0", "1")

    End Function

#End Region

#Region " Stav skladu "


    ''' <summary>Stav celeho skladu</summary>
    Public ReadOnly Property StavSkladu() As Double
      Get
        ' Součet dispozice, kterou má uživatel přidělenou
        Dim Dispozice As Decimal = 0
        For Each predpoklad As Double In Me.Sklady.Values
          Dispozice += predpoklad
        Next
        Return Dispozice + Me.Sklad_Dodavatel_Dispozice
      End Get
    End Property

    ''' <summary>Stav skladu podle ID</summary>
    ''' <param name="ID">ID skladu</param>
    Public ReadOnly Property StavSkladu(ByVal ID As Integer) As Double
      Get
        Try
          ' Missing warehouse IDs read as 0 rather than throwing.
          Return Sklady(ID)
        Catch ex As Exception
          ' Pokud je sklad v zaloznich skladech tak bum "0"
          Return 0
        End Try
      End Get
    End Property

    ''' <summary>Vyfiltrovani skladu podle globalniho nastaveni</summary>
    ''' <param name="ID">ID skladu</param>
    Public ReadOnly Property StavSkladuVcetneOmezeni(ByVal ID As Integer, _
                                 ByVal stockViewSetting As StockViewSetting, _
                                 ByVal userStockViewType As Enums.StockViewTypes, _
                                 ByVal globalStockViewType As Enums.StockViewTypes) As String
      Get
        Dim aktualniStav As Double
        Dim result As String = ""

        ' Ziskam stav skladu
        Try


          ' A missing warehouse leaves aktualniStav at 0, so it displays as zero stock.
          Dim value As Double = Sklady(ID)
          aktualniStav = Double.Parse(value.ToString())
        Catch ex As Exception
          ' Pokud pro danou polozku neexistuje danakategorie skladu
        End Try


        ' Icon-only warehouses return empty text before the view type is looked at.
        If stockViewSetting(ID).IconsOnly Then
          Return "" ' Prazdny test chci, aby se vratila pouze ikonka 
        End If
        ' UseGlobalSetting defers to the global value, so the Select below never sees
        ' UseGlobalSetting itself.
        If userStockViewType = Enums.StockViewTypes.UseGlobalSetting Then
          userStockViewType = globalStockViewType
        End If
        Select Case userStockViewType

          Case Enums.StockViewTypes.NumberTo10
            ' With NumberTo10, 12 shows as ">10" and 7 shows as the bare number with no unit.
            If aktualniStav > 10 Then
              Return ">10"
            Else
              Return aktualniStav
            End If
          Case Enums.StockViewTypes.NumerTo5
            ' With NumerTo5, 7 shows as ">5" and 3 shows as "3&nbsp;ks". The entity keeps the
            ' number and unit on one HTML line, so callers must render this as HTML.
            If aktualniStav > 5 Then
              Return ">5"
            Else
              Return aktualniStav & "&nbsp;ks"
            End If
          Case Enums.StockViewTypes.SymbolImages
            ' V tomto rezimu nebudu vratnit stav pokud chci vratit pouze obrazky
            Return ""
          Case Enums.StockViewTypes.ViewAll
            Return aktualniStav & "&nbsp;ks"
          ' Any view type not listed, including a global UseGlobalSetting, yields empty text.
          Case Else
            Return result
        End Select

      End Get
    End Property


#End Region

#Region " Stav skladu mimo DS "
    ''' <summary>Stav skladu sumou vseho mycho DS /navratova hodnota je double, aby byl moznost podchyceni vyjimek</summary>
    Public ReadOnly Property StavOstatnichSkladu(ByVal IDVynechat As Integer) As Double
      Get
        StavOstatnichSkladu = 0
        ' Do skladu ukladam stav vsech skladu mimo DS pokud je nazev obsazen
        For Each IDSkladu As Integer In Sklady.Keys
          ' Pouze pokud vycet neni z vynechanych skladu
          If IDSkladu <> IDVynechat Then
            ' Pricetu pouze pokud je pocatecni stav Null
            Try
              StavOstatnichSkladu += Sklady(IDSkladu)
            Catch ex As Exception
              ' Pokud sklad neexistuje
              ' Pokud nemají skladu DS nazev (neobsahuje mezeru, dosla by k chybe)
            End Try
          End If
        Next

      End Get
    End Property

    ''' <summary>Stav sklad jako soucet stavu vsech skladu, ktere nejsou distributor skladem</summary>
    ''' <param name="IDVynechat">ID skladu, ktery chceme vyjmout ze souctu</param>
    ''' <param name="ss">Informace o skladovych kategorich uzivatele</param>
    Public ReadOnly Property StavOstatnichSkladuMimoDS(ByVal IDVynechat As Integer, ByVal ss As StockViewSetting) As Double
      Get
        StavOstatnichSkladuMimoDS = 0
        ' Do skladu ukladam stav vsech skladu mimo DS pokud je nazev obsazen
        For Each si As StockItem In ss.ItemsNormal
          If si.ID <> IDVynechat Then
            Try
              StavOstatnichSkladuMimoDS += Sklady(si.ID)
            Catch ex As Exception

            End Try
          End If
        Next

      End Get
    End Property


    ''' <summary>Pozor je to skladu jako soucet musi byt vyfiltrovano podle rozsahu defaultniho skladu setting uzivatele</summary>
    ''' <param name="IDVynechat">ID polozky, ktera by neměla být zahrnuta v součtu</param>
    ''' <param name="stockViewSetting">informace o rozdeleni skladu</param>
    Public ReadOnly Property StavOstatnichSkladuMimoDSVcetneOmezeni(ByVal IDVynechat As Integer,
                              ByVal stockViewSetting As StockViewSetting,
                              ByVal userStockViewType As Enums.StockViewTypes,
                              ByVal globalStockViewType As Enums.StockViewTypes) As String
      Get
        Dim result As String = ""
        Dim omezenroStav As Boolean = False
        Dim value As Double = 0
        ' Do skladu ukladam stav vsech skladu mimo DS pokud je nazev obsazen
        For Each si As StockItem In stockViewSetting.ItemsNormal
          If si.ID <> IDVynechat Then
            Try
              Dim hodnota As Double = 0
              Try
                ' A warehouse with no record for this item keeps hodnota at 0, so it adds nothing
                ' to the total.
                hodnota = Sklady(si.ID).ToString()
              Catch ex As Exception

              End Try


              value += hodnota

            Catch ex As Exception

            End Try
          End If
        Next

        'Stav skladu mimo DS
        ' ziskani omezeni a nasledne odvození
        If userStockViewType = Enums.StockViewTypes.UseGlobalSetting Then
          userStockViewType = globalStockViewType
        End If

        Select Case userStockViewType

          Case Enums.StockViewTypes.NumberTo10
            ' After capping, value holds the limit itself, so 12 under NumberTo10 becomes ">10".
            ' Uncapped totals are shown as the bare number, for example "4".
            If value > 10 Then
              value = 10
              omezenroStav = True
            End If

          Case Enums.StockViewTypes.NumerTo5
            If value > 5 Then
              value = 5
              omezenroStav = True
            End If
        End Select

        If omezenroStav Then
          result = ">" & value.ToString()
        Else
          result = value.ToString()
        End If

        Return result
      End Get
    End Property



#End Region

#Region " Stav skladu (DS sklad) "
    ''' <summary>Stav skladu mimo DS - soucet stavu vsech skladu, ktere nejsou DS</summary>
    Public ReadOnly Property StavSkladuMimoDS(ByVal ss As StockViewSetting) As Double
      Get
        StavSkladuMimoDS = 0
        ' Same as StavOstatnichSkladuMimoDS, with no warehouse excluded.
        For Each si As StockItem In ss.ItemsNormal
          Try
            StavSkladuMimoDS += Sklady(si.ID)
          Catch ex As Exception
          End Try
        Next

      End Get
    End Property
#End Region

#Region " Stav Distributorska dispozice "
    ''' <summary>Stav skladu (DS sklad) - soucet stavu vsech skladu DS</summary>
    ReadOnly Property StavDSSkladu(ByVal ss As StockViewSetting) As Double
      Get
        StavDSSkladu = 0
        ' Distributive warehouses the item has no record for count as 0.
        For Each si As StockItem In ss.ItemsDistributive
          Try
            StavDSSkladu += Sklady(si.ID)
          Catch ex As Exception
          End Try
        Next


        ' Pokud je dispozice distributora nazitou tak si jeste ji ulozim take
        If Me.Sklad_Dodavatel_Dispozice > 0 Then
          Try
            StavDSSkladu += Sklad_Dodavatel_Dispozice
          Catch ex As Exception
          End Try
        End If

      End Get
    End Property

    ''' <summary>Stav skladu distributora</summary>
    ReadOnly Property StavDSSkladVcetneOmezeni(ByVal stockViewSetting As StockViewSetting,
                                               ByVal userStockViewType As Enums.StockViewTypes,
                                               ByVal globalStockViewType As Enums.StockViewTypes) As String
      Get
        Dim stavDS As Double = 0
        Dim omezenroStav As Boolean = False


        ' Only distributive warehouses are summed here; the supplier amount is added after the
        ' loop.
        For Each si As StockItem In stockViewSetting.ItemsDistributive

          Dim value As Double = 0

          Try
            value = Sklady(si.ID)
            If userStockViewType = Enums.StockViewTypes.UseGlobalSetting Then
              userStockViewType = globalStockViewType
            End If

            stavDS += value

          Catch ex As Exception

          End Try

        Next


        ' Pokud je dispozice distributora nazitou tak si jeste ji ulozim take
        If Me.Sklad_Dodavatel_Dispozice > 0 Then
          Try
            stavDS += Sklad_Dodavatel_Dispozice
          Catch ex As Exception
          End Try
        End If

        'Stav DS skladu
        If userStockViewType = Enums.StockViewTypes.UseGlobalSetting Then
          userStockViewType = globalStockViewType
        End If
        Select Case userStockViewType

          Case Enums.StockViewTypes.NumberTo10
            ' After capping, stavDS holds the limit, so a total of 8 under NumerTo5 is shown as
            ' ">5".
            If stavDS > 10 Then
              stavDS = 10
              omezenroStav = True
            End If

          Case Enums.StockViewTypes.NumerTo5
            If stavDS > 5 Then
              stavDS = 5
              omezenroStav = True
            End If

        End Select


        Dim result As String = ""
        If omezenroStav Then
          result = ">" & stavDS.ToString()
        Else
          result = stavDS.ToString
        End If
        Return result
      End Get
    End Property
#End Region


  End Class

  ''' <summary>Obsahuje plne detaily jedne skladove polozky polozky</summary>
  <Serializable()> _
  Public Class CatalogItemDetail

#Region " Proměnné "
    Private _IDSkupina As Integer = -1
    Private _IDProdukt As Integer = -1
    Private _KodSkupiny As String = String.Empty
    Private _KodProduktu As String = String.Empty
    Private _IDDodavatel As Integer = -1
    Private _Dodavatel As String = ""
    ''' <summary>Pokud neni zvolen skrytÍ polozek, kdyz neni na skladu</summary>
    Private _SkrytPokudNeniSkladem As Boolean = False
    ''' <summary>pocet teto polozky v kosiku</summary>
    Private _CountInBasket As Integer = 0

    ''' <summary>Sklady, na kterych se polozka nachazi</summary>
    Private _StavySkladu As New CatalogItemStockStates

    ''' <summary>Cenová skupina prodejní ceny se staticky dosazovanou členskou cenou</summary>
    Private _Cena As New CatalogItemPrice(-1)

    ''' <summary>Pokud je zvolena polozka s minimalni cenou</summary>
    Private _MinPrice As Boolean = False

    'Pole pro vráceni chybové hlášky k nalezení skladu
    Private _ReturnInfo As String = String.Empty

    '--Vlastnosti
#Region " Properties "

    ''' <summary>ID skupiny, ve kterem je polozka ulozena</summary>
    Public Property IDSkupina As Integer
      Get
        Return _IDSkupina
      End Get
      Set(ByVal value As Integer)
        _IDSkupina = value
      End Set
    End Property

    ''' <summary>ID produktu</summary>
    Public Property IDProdukt As Integer
      Get
        Return _IDProdukt
      End Get
      Set(ByVal value As Integer)
        _IDProdukt = value
      End Set
    End Property

    ''' <summary>Kod skupiny</summary>
    Public Property KodSkupiny As String
      Get
        Return _KodSkupiny
      End Get
      Set(ByVal value As String)
        _KodSkupiny = value
      End Set
    End Property

    ''' <summary>Kod produktu</summary>
    Public Property KodProduktu As String
      Get
        Return _KodProduktu
      End Get
      Set(ByVal value As String)
        _KodProduktu = value
      End Set
    End Property

    ''' <summary>ID dodavatele</summary>
    Public Property IDDodavatel As Integer
      Get
        Return _IDDodavatel
      End Get
      Set(ByVal value As Integer)
        _IDDodavatel = value
      End Set
    End Property


    ''' <summary>Dodavatel</summary>
    Public Property Dodavatel As String
      Get
        Return _Dodavatel
      End Get
      Set(ByVal value As String)
        _Dodavatel = value
      End Set
    End Property

    ''' <summary>Pokud neni zvolen skrytí položek, když není na skladu</summary>
    Public Property SkrytPokudNeniSkladem As Boolean
      Get
        Return _SkrytPokudNeniSkladem
      End Get
      Set(ByVal value As Boolean)
        _SkrytPokudNeniSkladem = value
      End Set
    End Property


    ''' <summary>Pocet této položky v košíku</summary>
    Public Property CountInBasket As Integer
      Get
        Return _CountInBasket
      End Get
      Set(ByVal value As Integer)
        _CountInBasket = value
      End Set
    End Property


    ''' <summary>Sklady, na kterych se polozka nachazi</summary>
    Public Property StavySkladu As CatalogItemStockStates
      Get
        Return _StavySkladu
      End Get
      Set(ByVal value As CatalogItemStockStates)
        _StavySkladu = value
      End Set
    End Property

    ''' <summary>Cenová skupina prodejní ceny se staticky dosazovanou členskou cenou</summary>
    Public Property Cena As CatalogItemPrice
      Get
        Return _Cena
      End Get
      Set(ByVal value As CatalogItemPrice)
        _Cena = value
      End Set
    End Property

    ''' <summary>Pokud je zvolena polozka s minimalni cenou</summary>
    Public Property MinPrice As Boolean
      Get
        Return _MinPrice
      End Get
      Set(ByVal value As Boolean)
        _MinPrice = value
      End Set
    End Property

    ''' <summary>Chybová hláška k nalezení skladu</summary>
    Public Property ReturnInfo As String
      Get
        Return _ReturnInfo
      End Get
      Set(ByVal value As String)
        _ReturnInfo = value
      End Set
    End Property


#End Region

#End Region

#Region " Sub NEW "

    Public Sub New()

    End Sub


    Public Sub New(ByVal idSkupina As Integer,
                   ByVal idProdukt As Integer,
                   ByVal kodSkupiny As String,
                   ByVal kodProduktu As String,
                   ByVal idDodavatel As Integer,
                   ByVal dodavatel As String,
                   ByVal skrytPokudNeniSkladem As Boolean,
                   ByVal pocetvKosiku As Integer)


      _IDSkupina = idSkupina
      _IDProdukt = idProdukt
      _KodSkupiny = kodSkupiny
      _KodProduktu = kodProduktu
      _IDDodavatel = idDodavatel
      _Dodavatel = dodavatel
      _SkrytPokudNeniSkladem = skrytPokudNeniSkladem
      ' The stock states and price keep their field initialisers; none of the constructors sets
      ' them.
      _CountInBasket = pocetvKosiku

    End Sub

    Public Sub New(ByVal idSkupina As Integer,
                 ByVal idProdukt As Integer,
                 ByVal kodSkupiny As String,
                 ByVal kodProduktu As String,
                 ByVal dodavatel As String,
                 ByVal skrytPokudNeniSkladem As Boolean,
                 ByVal pocetvKosiku As Integer)

      ' With no supplier ID given, this passes -1, the same as the field default.
      Me.New(idSkupina, idProdukt, kodSkupiny, kodProduktu, -1, dodavatel, skrytPokudNeniSkladem, pocetvKosiku)

    End Sub

    ''' <param name="dodavatel">Jmeno dodavatele</param>
    ''' <param name="skrytPokudNeniSkladem">Pokud neni vybran zadny sklad</param>
    Public Sub New(ByVal idSkupina As Integer,
                   ByVal idProdukt As Integer,
                   ByVal kodProduktu As String,
                   ByVal dodavatel As String,
                   ByVal skrytPokudNeniSkladem As Boolean,
                   ByVal pocetvKosiku As Integer)

      ' With no group code given, this stores an empty string and a supplier ID of -1.
      Me.New(idSkupina, idProdukt, String.Empty, kodProduktu, -1, dodavatel, skrytPokudNeniSkladem, pocetvKosiku)

    End Sub

#End Region

  End Class
End Namespace
