Namespace Import
''' <summary>
''' Members without an explicit value count up from the previous one, so ObviTec is 4. Inserting
''' or reordering here renumbers every member after it.
''' </summary>
Public Enum ImportType
    BoschXML = 1  'pro import v XML
    BoschTecLocalXML = 2
    MKSoftUhrady = 3
    ObviTec
    PohodaUhradyVydane
    PohodaUhradyUniv
    CeskaSporitelnaUhrdady
    PetrsoftUhrady
    MoneyS4_TENA
    PohodaUhradyPrijate
    PohodaUhradyVydaneSK
    PohodaUhradyPrijateSK
    MoneyS4
End Enum

Public Enum DocumentType
    Faktura = 1
    DodaciList = 2
    Jiny = 3
End Enum

Public Structure PriplatekData
    Public Nazev As String
    Public Castka As Double
End Structure

End Namespace
