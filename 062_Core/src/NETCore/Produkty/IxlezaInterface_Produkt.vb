Namespace NETCore.Produkty
''' <summary>Rozhrani karet produktu, ktere Produkt.SetNew pri startu prevezme.</summary>
Public Interface IxlezaInterface_Produkt
    ''' <summary>Otevre kartu produktu.</summary>
    Sub Open(ByVal ID As Integer)
    ''' <summary>Zalozi kartu produktu ve skupine IDSkupina (s dodavatelem), Open ji otevre; vrati jeji ID.</summary>
    Function Add(ByVal IDSkupina As Integer, ByVal Open As Boolean) As Integer
    Function Add(ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer, ByVal Open As Boolean) As Integer
    ''' <summary>Prida produktu IDProdukt kod dodavatele.</summary>
    Function AddSuplierCode(ByVal IDProdukt As Integer) As Integer
End Interface
End Namespace
