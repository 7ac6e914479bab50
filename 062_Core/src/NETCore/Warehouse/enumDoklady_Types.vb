Namespace NETCore.Warehouse
''' <summary>
''' Druh skladoveho dokladu (DOKLADY_Prijemky.ID_Typ): 2 vydejka (vydany doklad).
''' </summary>
Public Enum enumDoklady_Types
    IssuedInvoice = 2
End Enum
End Namespace
