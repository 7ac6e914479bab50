Namespace NETCore.Enums
''' <summary>
''' Hodnoty sloupcu polozky vydaneho dokladu (DOKLADY_Polozky), jak je zapisuje dialog sluzby (052):
''' typ polozky (ID_Typ, jako Core.Shared Doklady.Enums.TypPolozky), smer pohybu (ID_DruhPohybu),
''' prijem na sklad a zaokrouhleni.
''' </summary>
Public Class Doklady
    Public Enum DokladTyp
        Zbozi = 1
        Sluzba = 2
    End Enum

    Public Enum TypPolozky
        Zbozi = 1
        Sluzba = 2
    End Enum

    Public Enum DruhPohybu
        Prijem = 1
        Vydej = 2
    End Enum

    Public Enum Prijem_Na_Sklad
        Nedefinovano = 0
    End Enum

    Public Enum Prijmuto_Na_Sklad
        Nedefinovano = 0
    End Enum

    Public Enum Je_Zaokrouhleni
        Ne = 0
        Ano = 1
    End Enum
End Class

''' <summary>Smer pohybu polozky dokladu (DOKLADY_Polozky.ID_DruhPohybu): prijem 1, vydej 2.</summary>
Public Enum DruhPohybu
    Prijem = 1
    Vydej = 2
End Enum
End Namespace
