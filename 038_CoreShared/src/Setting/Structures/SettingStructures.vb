' Declares plain value structures for settings data: an address with registration details, a bank
' account, and print settings for a document. They hold fields only and run no code. Assigning one
' copies every field, and nothing keeps related fields in step.
Imports Core.[Shared].Setting.Enums

Namespace Setting.Structures
Public Structure Adresa
  Public Nazev As String
  Public AdrUlice As String
  Public AdrMesto As String
  Public AdrPSC As String
  Public AdrOkres As String
  Public AdrKraj As String
  Public AdrStat As String
  Public AdrStatZkratka As String
  ''' <summary>
  ''' Until the structure is set, AdrIDStat is zero, PlatceDPH is False and every string is Nothing.
  ''' </summary>
  Public AdrIDStat As Integer
  Public AdrTelefon As String
  Public AdrFax As String
  Public AdrMobil As String
  Public AdrEmail As String
  Public AdrWww As String
  Public ICO As String
  Public DIC As String
  Public DIC2 As String
  Public PlatceDPH As Boolean
  Public SpisZnacka As String
  Public SpisZnacka1 As String
  Public SpisZnacka2 As String
  Public SpisZnacka3 As String
  Public SpisZnacka4 As String
End Structure

Public Structure NastaveniBankovnihoUctu
  Public NazevBanky As String
  Public KodBanky As String

  Public ID_Mena As Integer
  Public Mena As String

  ''' <summary>
  ''' The prefix, number and complete account are stored separately, and nothing here derives
  ''' Ucet_Kompletni from the other two.
  ''' </summary>
  Public Ucet_Predcisli As String
  Public Ucet_Cislo As String
  Public Ucet_Kompletni As String
  Public VolbyTisku As VolbyTiskuBankovnihoUctu
  Public num_Swift As String
  Public num_IBAN As String

  Public num_BLZ As String

  Public JePlatny As Boolean
  Public JeHlavni As Boolean


  Public Popis As String

  Public SystemoveCisloUctu As String
  Public CisloUctuProTisk As String

End Structure

Public Structure PrintDocumentSetting
  Public Printer As String
  ''' <summary>
  ''' Copies defaults to zero when the structure is not filled in.
  ''' </summary>
  Public Copies As Integer

  Public Quality As String
  Public PaperSource As String
  Public ReportQry As String
  Public DocName As String
  Public ID_Skupina As Integer

  Public ReportPath As String

  Public Orientation As String

  ''' <summary>
  ''' LastPagePrinter and OtherPagePrinter sit beside this flag, but nothing here links them to it.
  ''' </summary>
  Public MultiPrinterDocument As Boolean
  Public LastPagePrinter As String
  Public OtherPagePrinter As String
  Public UsePSDefaultPrinter As Boolean
  ''' <summary>Zjednoduseny doklad (paragon) se tiskne jako faktura (PRINT_Report.PrintSimpleInvoiceAsInvoice).</summary>
  Public PrintSimpleInvoiceAsInvoice As Boolean
End Structure
End Namespace
