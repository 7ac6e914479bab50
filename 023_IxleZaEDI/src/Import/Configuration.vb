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
    ' Names 009 uses for the same formats; None: the supplier has no EDI import.
    None = 0
    Bosch = BoschXML
    ObviTecCSVInvoice = ObviTec
End Enum

Public Enum DocumentType
    Faktura = 1
    DodaciList = 2
    Jiny = 3
    Order = 4
    ' Names 009 uses for the same documents.
    Invoice = Faktura
    DispatchList = DodaciList
    Dispatch = DodaciList
End Enum

Public Structure PriplatekData
    Public Nazev As String
    Public Castka As Double
End Structure

End Namespace
