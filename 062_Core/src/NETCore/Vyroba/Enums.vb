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

    ''' <summary>Druh dilu kusovniku (SKLAD_Produkty_Kusovnik.ID_Typ), hodnoty jako DatabaseAdapter.enumKomponentaTyp.</summary>
    Public Enum PartType
        Produkt = 1
        Sluzba = 3
        ''' <summary>Radky kusovniku (022 ctlKusovnik): prvni skupina radku (zbozi) a druha (sluzby).</summary>
        StandardPart = Produkt
        Kusovnik = Sluzba
    End Enum
End Class
End Namespace
