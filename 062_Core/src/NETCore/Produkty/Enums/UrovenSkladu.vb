Namespace NETCore.Produkty.Enums
''' <summary>
''' Uroven skladove struktury, na kterou plati sleva nebo rabat (ID_Skupina_Typ).
''' </summary>
Public Enum UrovenSkladu
    Vse = -1
    Zadna = 0
    Skupina = 1
    Podskupina = 2
    Sortiment = 3
    Produkt = 4
End Enum
End Namespace
