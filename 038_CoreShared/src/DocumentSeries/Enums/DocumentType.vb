' Lists the numeric codes that identify each kind of document series, from orders and invoices to
' cash slips, contracts and offers. Conversions with CInt or CType carry the integer values, not
' the names. The values are scattered rather than sequential, so a new member needs a value
' checked against every existing one.
Namespace DocumentSeries.Enums
Public Enum DocumentType
  ''' <summary>
  ''' Minus one marks an unset type. No member is zero, so an uninitialized variable holds a value
  ''' with no name.
  ''' </summary>
  _NA = -1

  Objednavka_Odberatel = 6
  Objednavka_Dodavatel = 3007

  PD_DodaciList = 22
  PD_ZalohovaFaktura = 3
  PD_Faktura = 700071
  PD_Faktura_Zahranicni = 700081
  PD_Dobropis = 700073
  PD_Dobropis_Zahranicni = 700083
  PD_Paragon = 700072
  PD_Paragon_Zahranicni = 700082

  VD_Faktura = 3002
  VD_Faktura_Zahranicni = 30021
  VD_ZalohovaFaktura = 3003
  VD_ZalohovaFaktura_Zahranicni = 30031
  VD_Paragon = 3004
  VD_Paragon_Zahranicni = 30041
  VD_Dobropis = 3005
  VD_Dobropis_Zahranicni = 30051

  SD_Prijemka = 1
  SD_Vydejka = 3000
  SD_Prevod = 4000

  Reklamace_Odberatel = 15
  Reklamace_Dodavatel = 1500

  ZpetnyList_Odberatel = 17


  doklad_PokladniPrijmovy = 9901
  doklad_PokladniPrijmovyPG = 99019

  doklad_PokladniPrijmovy_Zahranicni = 99011
  doklad_PokladniPrijmovy_ZahranicniPG = 990119

  doklad_PokladniVydajovy = 9902
  doklad_PokladniVydajovyPG = 99029

  doklad_PokladniVydajovy_Zahranicni = 99021
  doklad_PokladniVydajovy_ZahranicniPG = 990219

  doklad_Zapocet = 15551

  Smlouva = 11011
  Factoring = 15559
  Pohledavka = 15561

  VyuctVymahaniPohledevek = 9771199

  doklad_interni = 99900091
  majetek = 99001
  majetek_LikvidacniProtokol = 9900010

  Zasilka_Odberateli = 978001
  Zasilka_Dodavateli = 978002

  NakladovyList = 800001

  NabidkaOdberateli = 110003
  NabidkaDodavatele = 110006

  PoptavkaOdberatele = 110002
  PoptavkaDodavateli = 110005

  ObchodniPripad = 100301

End Enum
End Namespace
