Namespace NETCore.Produkty
''' <summary>
''' Rozhrani produktu, ktere implementuje cast Produkty (022, PCLProdukty) a ktere Produkt.SetNew
''' pri startu prevezme.
''' </summary>
Public MustInherit Class IxlezaInterface_Produkty

    ''' <summary>Otevre kartu produktu s danym ID.</summary>
    Public MustOverride Sub Open(ByVal ID As Integer)

End Class
End Namespace
