Namespace NETCore.Doklady.Vydane.Enums
''' <summary>Typy dokladu (DOKLADY.ID_TypDokladu), jak je porovnava UniversalController.Typ.</summary>
Public Enum Typy
    ''' <summary>Dobropisy vystavuje firma: vydany doklad (2) druhu dobropis.</summary>
    Dobropisy = 2
End Enum
End Namespace
