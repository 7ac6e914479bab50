Namespace NETCore.Accounting
''' <summary>
''' Typ uctu v uctove osnove (UCTO_Predkontace.ID_TypUctu): rozvahove ucty aktiv a pasiv, vysledkove
''' naklady a vynosy.
''' </summary>
Public Enum TypUctu
    Nezadano = 0
    Aktva = 1
    Pasiva = 2
    Naklady = 3
    Vynosy = 4
End Enum
End Namespace
