Namespace NETCore.Warehouse
''' <summary>
''' Rozhrani prijemek, ktere implementuje cast Prijem (009, PCLPrijemky), a ktere Prijemka.SetNew pri startu prevezme.
''' </summary>
Public MustInherit Class IxlezaInterface_Prijemky

    ''' <summary>Otevre doklad s danym ID.</summary>
    Public MustOverride Sub Open(ByVal ID As Integer)

End Class
End Namespace
