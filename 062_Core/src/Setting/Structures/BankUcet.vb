Namespace Setting.Structures
''' <summary>
''' Bankovni ucet firmy (radek GLOBAL_BankovniUcty), jak ho ctou banka, prikazy a vyber uctu.
''' Ucet_Kompletni je predcisli-cislo/kod banky (bez predcisli cislo/kod banky).
''' </summary>
Public Structure BankUcet
    Public ID As Integer
    Public NazevBanky As String
    Public KodBanky As String
    Public IDMena As Integer
    Public Mena As String
    Public Ucet_Predcisli As String
    Public Ucet_Cislo As String
    Public Ucet_Kompletni As String
    Public num_IBAN As String
    Public num_Swift As String
    Public Popis As String
End Structure
End Namespace
