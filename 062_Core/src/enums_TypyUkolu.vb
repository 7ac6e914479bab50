''' <summary>Typ naplanovane ulohy (GLOBAL_Tasks.IDTaskType); 110 a 5 jsou cisla, ktera seznamy 046 filtruji.</summary>
Public Enum enums_TypyUkolu
    tt_EDI = 5
    tt_Licence = 110
End Enum
