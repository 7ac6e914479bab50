' Groups the enumerations that describe a document record: its kind, status, direction, processing
' step, payment, content, price basis, line type and default print form. Zapocet, Factoring and
' BalikPohledavek equal doklad_Zapocet, Factoring and Pohledavka in DocumentType, but Smlouva does
' not. Integer conversion between the two enumerations therefore matches only some names.
Namespace Doklady.Enums
Public Enum Druhy
  NA_ = -1
  Faktura = 1
  Faktura_Zalohova = 14
    Zapocet = 15551

  Paragon = 6
  Dobropis = 8
  DodaciList = 15
  Smlouva = 15555
  Factoring = 15559
  BalikPohledavek = 15561
    Vyuctovani_BankPoplatky = 17711
    InterniDoklad = 19901
    Banka_TerminovanyDepozit = 19902
    Vyuctovani_VymahaniPohledavek = 178999
End Enum

Public Enum Stavy
  ''' <summary>
  ''' Both negative values fall below OK, so a test for values of at least one excludes them.
  ''' </summary>
  STORNO_ = -2
  NA_ = -1
  OK = 1
  Zavazek = 20
  Zavazek_VeZpracovani = 21
  Zavazek_CastecneUhrazeny = 22
  Pohledavka = 30
  Pohledavka_CastecneUhrazena = 31
  Soucast_BalikuPohledavek = 4
  Soucast_Zapoctu = 5
    Soucast_Factoringu = 6
End Enum

Public Enum Typy
  NA_ = -1
  Prijaty = 1
  Vydany = 2
  Neutralni = 3
  Interni = 8
End Enum

Public Enum StavyZpracovani
  ''' <summary>
  ''' The steps run from one to seven in declaration order.
  ''' </summary>
  NavedeniDokladu = 1
  NavedeniPolozek = 2
  Prejimka = 3
  FormalniSpravnost = 4
  PrijemNaSklad = 5
  Zauctovani = 6
  SchvaleniUhrady = 7
End Enum

Public Enum FormaUhrady
  Hotove = 1
  Prevodem = 2
End Enum

Public Enum Obsahy
  _NA = -1

  Zbozi = 1
  SmisenyObsah = 2
    Jine = 3

    ''' <summary>
    ''' PrazdnyDoklad shares minus one with _NA, so Enum.ToString on that value may return either
    ''' name.
    ''' </summary>
    PrazdnyDoklad = -1
End Enum

Public Enum StavyObsahu
  _NA = -1

  Naskladneno = 1
  NaskladnenoCastecne = 2
    Nenaskladneno = 3

    NeobsahujeZbozi = -1
End Enum

Public Enum TypCeny
  ''' <summary>
  ''' Zero is the default of an unset variable, so an uninitialized price type reads as VcetneDPH.
  ''' </summary>
  VcetneDPH = 0
  BezDPH = 1
End Enum

Public Enum StavUhrady
  _NA = -1

  Uhrazeno = 0
  Pohledavka = 1
  Zavazek = 2
End Enum

Public Enum TypPolozky
  _NA = -1

  Zbozi = 1
  Sluzba = 2
  Majetek = 3
  Spotreba = 4
  Material = 5

    Ostatni = 7

    ASTZaloha_Prijem = 10
  ASTZaloha_Vydej = 9
    Cenina = 12
    Sleva = 15
    Korekce = 999
    ZalohovaPlatba = 21

    VyrobekJednoduchy = 30
  Vyrobek = 31
End Enum

Public Enum ZpusobPlatby
  _neni = -1
  Hotove = 1
  Prevodem = 2
  Kartou = 3
  Predem = 4
  Poukazkou = 5
  Dobirkou = 6
End Enum

Public Enum TypZalohy
  _neznamy = -1
  NaZbozi = 1
  NaSluzby = 2
  NaInvestice = 3
End Enum

Public Enum VychoziTiskopisy
  TuzemskaFaktura = 661
  ZahranicniFakturaSDPH = 662
  ZahranicniFakturabezDPH = 663
  TuzemskyDobropis = 668
  ZahranicniDobropisbezDPH = 669
  ZahranicniDobropisSDPH = 670
  Paragon = 671
  TuzemskaZalohovaFaktura = 672
  ZahranicniZalohovaFaktura = 673
  FakturaProUcetnictvi = 664
  ParagonProUcetnictvi = 665
  DoprobisProUcetnictvi = 666
  ZalohovaFakturaProUcetnictvi = 667

  DodaciListVydejka = 674
  ZpetnyListDodavatel = 675
  ZahranicniDodaciListVydejka = 676
End Enum

Public Enum TypyPrijatychFaktur
  NA_ = -1
  Faktura = 1
  Zaloha = 2
  DodaciList = 3
End Enum
End Namespace
