''' <summary>Druh ukolu (GLOBAL_Tasks.ID_Ukol). Cislo je odhad: kod ho neukazuje.</summary>
Public Enum enums_TypyUkol
    tUkol_Nezarazen = 0
End Enum
