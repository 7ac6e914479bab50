' Holds one bank payment item as a plain record of public fields: own and counterparty account
' data, amount and currency, Czech payment symbols, free-text lines, and loan or term-deposit
' data. The nested enums give the codes stored in the ID fields. Polozky.Add validates an instance
' and writes the reason for any rejection into ErrDescription.
Imports Ixleza.Controls.NETCore
Imports Core.NETCore.WorldRegions.Currency
Public Class Polozka

    Public Enum TypAviza
        N = 0
        BezAviza = 1
        Telefonem = 2
        Dalnopisem = 3
    End Enum

    Public Enum TypTransakce
        Prevod = 1
    End Enum

    Public Enum UcetniKod
        Debet = 1
        Kredit = 2
    End Enum

    Public Enum TypUveru
        N = 0
        RC = 1
        IL = 2
        RF = 3
    End Enum

    ''' <summary>
    ''' -1 marks the transaction type as unset, and Polozky.Add rejects items that still hold it.
    ''' </summary>
    Public IDTypTransakce As Integer = -1
    Public IDUcetniKod As UcetniKod
    Public IDTypAviza As TypAviza
    Public IDTypUveru As TypUveru
    Public UcetCislo As String = ""
    Public IBAN As String = ""
    Public Swift As String = ""
    Public ReferencePrikazu As String = ""
    Public ReferenceBanky As String = ""
    ''' <summary>
    ''' Nothing here is Date.MinValue, which falls before the 1950 cut-off in Polozky.Add, so an
    ''' item whose due date is never set is rejected.
    ''' </summary>
    Public DatumSplatnost As Date = Nothing
    Public Castka As Double = 0.0
    Public CastkaVeMenePlatby As Double = 0.0
    ''' <summary>
    ''' Starts as Nothing, and Polozky.Add reads Mena.ID, so it must be assigned before the item is
    ''' added.
    ''' </summary>
    Public Mena As CurrencyInfo
    Public Kurz As Double = 0.0
    Public UctuProtistranaPredcisli As String = ""
    Public UcetProtistranaCislo As String = ""
    Public UcetProtistranaKodBanky As String = ""
    Public IBANProtistrana As String = ""
    Public SwiftProtistrana As String = ""
    Public SymbolKonstantni As Long = 0
    Public SymbolVariabilni As Long = 0
    Public SymbolSpecificky As Long = 0
    Public NazevPlatce As String = ""
    Public ZpravaPrijemci_1 As String = ""
    Public ZpravaPrijemci_2 As String = ""
    Public ZpravaPrijemci_3 As String = ""
    Public ZpravaPrijemci_4 As String = ""
    Public NazevAdresaPlatce_1 As String = ""
    Public NazevAdresaPlatce_2 As String = ""
    Public NazevAdresaPlatce_3 As String = ""
    Public NazevAdresaPlatce_4 As String = ""
    Public NazevAdresaBankyPlatce_1 As String = ""
    Public NazevAdresaBankyPlatce_2 As String = ""
    Public NazevAdresaBankyPlatce_3 As String = ""
    Public NazevAdresaBankyPlatce_4 As String = ""
    Public DetailyPlatby_1 As String = ""
    Public DetailyPlatby_2 As String = ""
    Public DetailyPlatby_3 As String = ""
    Public DetailyPlatby_4 As String = ""
    Public Poplatky As Double = 0

    ' ------ Polozky pro transfer dat do Fenixe ------
    Public PlatebniTitul As String = ""
    Public CisloUveru As String = ""
    Public CisloTD As String = ""
    Public DatumZalozeniTD As Date = Nothing
    Public DatumUkonceniTD As Date = Nothing
    Public PocetDniTD As Integer = 0
    Public UrokovaSazba As String = ""

    ''' <summary>
    ''' Stays empty until Polozky.Add finds a problem, then holds the message of the first check
    ''' that failed.
    ''' </summary>
    Public ErrDescription As String = ""

End Class
