''' <summary>
''' Typy EDI sluzby dodavatele, jak je vraci Dodavatel.GetDodavatelEdiType (hodnoty EDIOnline.EdiWSTypes).
''' </summary>
Public Enum ediTypes
    ediQselect = 1
    ediAci = 2
    ediMotoProfil = 3
    ediPolcar = 4
    ediGALLENEX = 5
    ediGeparts = 6
End Enum
