Namespace NETCore.Vyroba
''' <summary>Druhy vyroby (DOKLADY_Vyroba.ID_Typ) a stavy vyrobniho prikazu (DOKLADY_Vyroba.Valid).</summary>
Public Class Enums
    Public Enum ProductionType
        _NA = 0
        SimpleAssembly = 1
        SimpleDisassembly = 2
        FullProduce = 3
    End Enum

    Public Enum ProduceStates
        Zahajeno = 0
        Vyrobeno = 1
        ''' <summary>Vysledek dokonceni: potvrzene mnozstvi (QtyCommited) je mensi nez vyrabene.</summary>
        Zahajeno_Nepotvrzeno_Kompletne = 2
        ''' <summary>Vysledek dokonceni: prikaz nema sklad (ID_Sklad).</summary>
        Zahajeno_Bez_Vychoziho_Skladu = 3
    End Enum
End Class
End Namespace
