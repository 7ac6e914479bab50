Namespace NETCore.Doklady.Ostatni.Enums
''' <summary>
''' Strana zapoctu, na ktere doklad stoji (DOKLADY_Zapocty.ID_Typ): prijate doklady jsou zavazky
''' (obligace), ktere se zapocitavaji zapornou castkou, vydane doklady pohledavky s kladnou
''' castkou. Cisla jsou typy dokladu (DOKLADY.ID_TypDokladu): 1 prijaty, 2 vydany.
''' </summary>
Public Enum TypDkl
    Prijate = 1
    Obligace = 1
    PrijataPlatba = 1
    Vydane = 2
    Pohledavky = 2
    VydanaPlatba = 2
End Enum
End Namespace
