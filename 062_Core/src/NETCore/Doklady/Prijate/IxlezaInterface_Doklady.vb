Namespace NETCore.Doklady.Prijate
''' <summary>
''' Rozhrani prijatych dokladu, ktere implementuje cast Prijem (009, PCLDoklady), a ktere Doklad.SetNew pri startu prevezme.
''' </summary>
Public MustInherit Class IxlezaInterface_Doklady

    ''' <summary>Otevre doklad s danym ID.</summary>
    Public MustOverride Sub Open(ByVal ID As Integer)

End Class
End Namespace
