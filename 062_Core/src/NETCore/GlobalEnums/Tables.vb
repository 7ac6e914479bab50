Namespace NETCore.GlobalEnums
''' <summary>
''' Tabulky, jejichz zaznamy se zamykaji (_SysRecordLocks.TableID).
''' </summary>
Public Enum Tables
    ''' <summary>Polozky objednavek odberatelu (OBJEDNAVKY_Polozky), zamykane pri realizaci.</summary>
    tOBJEDNAVKY_POLOZKY = 220
    Objednavka_polozka = tOBJEDNAVKY_POLOZKY
End Enum
End Namespace
