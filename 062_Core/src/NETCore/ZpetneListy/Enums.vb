Namespace NETCore.ZpetneListy.Enums
''' <summary>Posouzeni polozky zpetneho listu (VRACENKY_Polozky.ID_Posouzeni).</summary>
Public Enum Assessment
    Nerozhodnuto = -1
    Uznana = 1
    Neuznana = 2
    UznanaKulance = 3
End Enum

''' <summary>Reseni polozky zpetneho listu (VRACENKY_Polozky.ID_Reseni).</summary>
Public Enum Solution
    Zadne = 0
    Dobropis = 1
    ''' <summary>Vraceni zbozi s vracenim penez: dobropis.</summary>
    Return_Refund = 1
    Zaslani = 4
    Storno = 5
    Odkup = 6
End Enum

''' <summary>Kdo zavinil vraceni (VRACENKY_Polozky.Typ_Vinen).</summary>
Public Enum FaultDecision
    ZaVina_Prodejce = 1
    ZaVina_Zakaznika = 2
End Enum
End Namespace
