Namespace NETCore.Doklady.Vydane.Enums
''' <summary>
''' Stav uhrady dokladu (filtr seznamu dokladu, Seznam_Doklady.ViewStavUhrady).
''' </summary>
Public Enum StavUhrady
    Vse = -1
End Enum
End Namespace
