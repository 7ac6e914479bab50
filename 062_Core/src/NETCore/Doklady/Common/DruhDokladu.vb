Namespace NETCore.Doklady.Common.Enums
''' <summary>
''' Typ dokladu (DOKLADY.ID_TypDokladu): prijate doklady jsou 1, vydane 2, jak je ctou export
''' ucetnictvi a seznamy dokladu.
''' </summary>
Public Enum DruhDokladu
    Prijate_doklady = 1
End Enum
End Namespace
