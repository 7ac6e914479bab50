Namespace Enums
''' <summary>Tiskove skupiny (PRINT_Report.ID_Skupina) pokladnich dokladu, jak je tiskne 017.</summary>
Public Enum TypCiselniku
    ''' <summary>Prijmovy pokladni doklad (017 Tisk_PrijmovyDoklad).</summary>
    Prijemka = 20
    ''' <summary>Vydajovy pokladni doklad (017 Tisk_VydajovyDoklad).</summary>
    VydejkaZbozi = 6
End Enum
End Namespace
