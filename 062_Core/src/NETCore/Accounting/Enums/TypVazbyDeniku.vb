Namespace NETCore.Accounting.Enums
''' <summary>
''' K cemu se zapisy deniku (UCTO_Denik.ID_Doklad) vazi; FinancniCeny: doklad (DOKLADY.ID).
''' </summary>
Public Enum TypVazbyDeniku
    FinancniCeny = 0
    Doklady = FinancniCeny
End Enum
End Namespace
