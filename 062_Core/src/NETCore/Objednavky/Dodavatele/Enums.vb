Namespace NETCore.Objednavky.Dodavatele.Enums
''' <summary>Stav zpracovani polozky objednavky u dodavatele.</summary>
Public Enum OrderItemState
    ''' <summary>Nic nedodano ani nezruseno.</summary>
    NotWorking = 0
    ''' <summary>Cast dodana nebo zrusena.</summary>
    Partly = 1
    ''' <summary>Vse dodano nebo zruseno.</summary>
    Done = 2
End Enum
End Namespace
