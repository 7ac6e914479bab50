' Serializable data holders built from public fields: NastaveniBankovnihoUctu, Adresa and
' NastaveniPartnera. Strings default to empty, numeric IDs to -1 and flags to False, so unset
' values read as those defaults rather than Nothing, except CisloPartneraPuvodni. No member
' computes or validates anything, and combined fields such as Ucet_Kompletni or CisloUctuProTisk
' are not derived from their parts here, so whoever builds the object must fill them in.
Namespace RALMETECPartners
<Serializable()> _
Public Class NastaveniBankovnihoUctu
    Public NazevBanky As String = ""
    Public KodBanky As String = ""

    ''' <summary>
    ''' -1 means no ID_Mena has been assigned; the Mena text is independent of it and is not kept in
    ''' step here.
    ''' </summary>
    Public ID_Mena As Integer = -1
    Public Mena As String = ""
    Public Ucet_Predcisli As String = ""
    Public Ucet_Cislo As String = ""
    Public Ucet_Kompletni As String = ""
    Public num_Swift As String = ""
    Public num_IBAN As String = ""
    Public num_BLZ As String = ""

    Public JePlatny As Boolean = False
    Public JeHlavni As Boolean = False

    Public Popis As String = ""

    Public SystemoveCisloUctu As String = ""

    Public CisloUctuProTisk As String = ""
End Class

<Serializable()> _
Public Class Adresa
    Public Nazev As String = ""
    Public AdrUlice As String = ""
    Public AdrMesto As String = ""
    Public AdrPSC As String = ""
    Public AdrOkres As String = ""
    Public AdrKraj As String = ""
    Public AdrStat As String = ""
    Public AdrStatZkratka As String = ""
    ''' <summary>
    ''' AdrIDStat uses -1 as its unset value, separate from the AdrStat and AdrStatZkratka texts.
    ''' </summary>
    Public AdrIDStat As Integer = -1

    Public AdrTelefon As String = ""
    Public AdrTelefon2 As String = ""
    Public AdrFax As String = ""
    Public AdrFax2 As String = ""
    Public AdrMobil As String = ""
    Public AdrEmail As String = ""
    Public AdrEmail2 As String = ""
    Public AdrWww As String = ""

    Public ICO As String = ""
    Public DIC As String = ""
    Public DIC2 As String = ""
    Public PlatceDPH As Boolean = False

    Public SpisZnacka As String = ""
    Public SpisZnacka1 As String = ""
    Public SpisZnacka2 As String = ""
    Public SpisZnacka3 As String = ""
    Public SpisZnacka4 As String = ""
End Class

<Serializable()> _
Public Class NastaveniPartnera
    Public ID As Integer = -1 'IDPartnerProvozovna v DB !!!
    Public NazevFirmy As String = ""

    Public Adresa_Ulice As String = ""
    Public Adresa_Mesto As String = ""
    Public Adresa_Okres As String = ""
    Public Adresa_Kraj As String = ""
    Public Adresa_Stat As String = ""
    Public Adresa_StatKod As String = ""
    Public Adesa_PSC As String = ""

    Public nums_ICO As String = ""
    Public nums_DIC As String = ""
    Public nums_DIC2 As String = ""

    Public kontakt_Telefon As String = ""
    Public kontakt_Fax As String = ""
    Public kontakt_Mobil As String = ""
    Public kontakt_Email As String = ""
    Public kontakt_Www As String = ""

    Public SpisovaZnacka As String = ""
    Public Poznamka As String = ""

    Public ZkratkaDodavatele As String = ""

    Public IDStat As Integer = -1
    Public KodStatu As String = ""

    ''' <summary>
    ''' Nacteno starts False and nothing in this class sets it; the code that fills the fields is
    ''' responsible for it.
    ''' </summary>
    Public Nacteno As Boolean = False
    Public PlatceDph As Boolean = False

  ''' <summary>
  ''' Unlike the other strings here it has no initializer, so CisloPartneraPuvodni reads Nothing
  ''' until assigned.
  ''' </summary>
  Private _CisloPartneraPuvodni As String

  '''<summary>
  '''Vraci nebojne puvodni cislo partnera na strane uzivatele a vyuziva se nasledne pro vazby zaznamu na spravny subjekt
  '''</summary>
  Public Property CisloPartneraPuvodni As String
    Get
      Return _CisloPartneraPuvodni
    End Get
    Set(value As String)
      _CisloPartneraPuvodni = value
    End Set
  End Property
End Class
End Namespace
