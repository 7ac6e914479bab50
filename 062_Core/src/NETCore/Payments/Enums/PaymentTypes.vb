Namespace NETCore.Payments.Enums
''' <summary>
''' Forma uhrady (ID_FormaUhrady) a druhy seznamu forem uhrady.
''' </summary>
Public Enum PaymentTypes
    ''' <summary>Hotove.</summary>
    Cash = 1
End Enum
End Namespace
