''' <summary>
''' Tabulky se zamkem schvaleni zaznamu (AX_Zamek); nazev clenu je nazev tabulky.
''' </summary>
Public Enum DBTables
    SYSTEM_Kontakty_CislaUctu = 1
    MAJETEK_Likvidace = 2
    BANKA_Prikazy = 5
End Enum
