Namespace NETCore.Accounting.Enums
''' <summary>
''' K cemu se zapisy deniku (UCTO_Denik.ID_Doklad) vazi; FinancniCeny: doklad (DOKLADY.ID).
''' </summary>
Public Enum TypVazbyDeniku
    FinancniCeny = 0
    ''' <summary>Zapocet (DOKLADY.ID).</summary>
    Zapocty = 0
    ''' <summary>Doklad (DOKLADY.ID).</summary>
    Doklady = 0
End Enum
End Namespace
