Namespace NETCore.Objednavky.Odberatele
''' <summary>Druh objednavky v OBJEDNAVKY.ID_Typ (1 odberatel, jak ji zaklada Objednavka.Create v 038).</summary>
Public Enum DocType
    OBJEDNAVKA_ODB = 1
End Enum

''' <summary>Stav polozky objednavky odberatele podle dodaneho a zruseneho mnozstvi (053 ctlObjednavky).</summary>
Public Enum DocItemState
    Waiting = 0
    PartlyReleased = 1
    Complete = 2
End Enum

''' <summary>Expedice polozky objednavky odberatele: k expedici, ceka na zbozi, bez zbozi (053 ctlObjednavky).</summary>
Public Enum DocItemExpType
    BezZbozi = 0
    Ceka = 1
    Expedice = 2
End Enum
End Namespace
