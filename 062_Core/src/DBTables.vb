''' <summary>
''' Tabulky, jejichz zaznamy se zamykaji pri uprave (_SysRecordLocks.TableID, AX_Zamek).
''' </summary>
Public Enum DBTables
    SYSTEM_Kontakty_CislaUctu = 1
    MAJETEK_Likvidace = 2
End Enum
