''' <summary>
''' Klicove sloupce tabulek DBTables (AX_Zamek).
''' </summary>
Public Enum DBFields
    SYSTEM_Kontakty_CislaUctu_ID = 1
    MAJETEK_Likvidace = 2
End Enum
