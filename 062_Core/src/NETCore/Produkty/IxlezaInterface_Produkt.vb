Namespace NETCore.Produkty
''' <summary>Rozhrani karet produktu, ktere Produkt.SetNew pri startu prevezme.</summary>
Public Interface IxlezaInterface_Produkt
    ''' <summary>Otevre kartu produktu.</summary>
    Sub Open(ByVal ID As Integer)
End Interface
End Namespace
