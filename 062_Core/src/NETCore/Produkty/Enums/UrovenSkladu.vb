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
    ' Jmena urovni, jak je pise cast Partneri (046).
    Skupina1 = 1
    Skupina2 = 2
    Skupina3 = 3
    ''' <summary>Samostatne pravidlo mimo strukturu skladu.</summary>
    Oddelena = 5
    ''' <summary>Bez urovne (inventura bez omezeni na skupinu).</summary>
    NEDEFINOVANO = 0
    ' Jmena, jak je pise cast Ceny (043); Nic a Cela_skupina je cela struktura dodavatele.
    Nic = -1
    Skupiny = 1
    Podskupiny = 2
    Sortimenty = 3
    Group_1 = 1
    Subgroup_2 = 2
    Subgroup_3 = 3
    Cela_skupina = -1
    Jedna = 1
    Dve = 2
    ' Uroven nazvu (katalogova karta), jak ji pise cast Ceny (043).
    Nazev = 4
    Katalogova = 4
End Enum
End Namespace
