Namespace NETCore.Ceny.Enums
Public Enum RefferencePriceLevel
  SystemDefault = 0
  BaseLevel = 1
  Price2 = 2
  GroupLevel1 = 1
  GroupLevel2 = 2
    Level1 = 1
    ' Pravidlo referencni ceny skupiny (052 Add_Polozka_Zbozi), jako prvni uroven.
    Skupina = 1
    ' Pravidla referencnich cen, jak je uklada cast Ceny (043): prvni a druha cena.
    SollaviaCena = 1
    ProjektovaCena = 2
    SkupinovaCena = GroupLevel1
    ' Pravidlo referencni ceny skupiny pro polozku vydejky (052 Forms.Vydejky.Add_Polozka_Zbozi), jako prvni uroven.
    SkupinovyPodnikovy = GroupLevel1
    ' Jak je jmenuji okna prijatych dokladu (009).
    RC1 = 1
    RC2 = 2
    VelkoobchodBezDPH = 1
    ' The group card's (022) names of the two reference prices.
    Level2 = 2
    ' Jak je jmenuje seznam produktu kontaktniho centra (016): pultova, prvni a druha cena.
    PP = SystemDefault
    P1 = 1
    P2 = 2
    ' Jak ji jmenuje editor polozky zbozi se seriovymi cisly (009): nakupni cena skupiny podle pravidla, jako Polozka_Zbozi (vychozi uroven).
    NCSk = SystemDefault
End Enum

''' <summary>
''' _Standardni is 0, so an unset TypSlevy reads as standard rather than _Nenastaveno.
''' </summary>
Public Enum TypSlevy
  _Nenastaveno = -1

  _Standardni = 0
  _PomerMOCMarze = 1
  Rabaty = 0
  Rabat = 0
  Cena = 1
  PomerRabat = 1
  PomerYM = 2
    ' Marze v procentech nebo v castce, jak je uklada cast Ceny (043).
    Procenta = 0
    Kc = 1
    ' Karta produktu (022): sleva z pultove ceny (marze) nebo podil firmy na marzi.
    MARZE = _Standardni
    PODIL_MARZE = _PomerMOCMarze
    SlevaProdej = _Standardni
    SlevaKupni = _PomerMOCMarze
    ' The group card's (022) names: discounts per product, the weighted margin (company share of the margin).
    ByProduct = _Standardni
    WeightedMargin = _PomerMOCMarze
    PodilFirma = _PomerMOCMarze
End Enum

Public Enum PriceLevelOption
  PriorityOnDiscount = 0
  PriorityOnStoredPrice = 1
  ' The group card's (022) names.
  Rabaty = PriorityOnDiscount
  ProdejniCeny = PriorityOnStoredPrice
End Enum

Public Enum UpdatePriceCondition
  _NA = -1
  All = 1
  NewBigger = 2
  NewSmaller = 3
  NullOnly = 9
    ' Jak je jmenuji okna prijatych dokladu (009).
    Produktove = All
    ' Jak je nabizi kontrola prijmu (009 ValidacePrijmu).
    VsechnyCeny = All
    JenPokudNCjeNula = NullOnly
    JenNovaJeVetsi = NewBigger
    JenNovaJeMensi = NewSmaller
End Enum
End Namespace
