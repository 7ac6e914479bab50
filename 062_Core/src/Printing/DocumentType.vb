Namespace Printing
''' <summary>Skupiny tiskopisu, ze kterych dialogy tisku nabizeji tiskopisy. Cislo je odhad: kod ho neukazuje.</summary>
Public Enum DocumentType
    ''' <summary>Skladove stitky produktu (dialog TiskStitek).</summary>
    Nahled_Stitku = 18
End Enum
End Namespace
