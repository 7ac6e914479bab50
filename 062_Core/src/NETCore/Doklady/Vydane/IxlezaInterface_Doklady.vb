Namespace NETCore.Doklady.Vydane
''' <summary>
''' Rozhrani vydanych dokladu, ktere implementuje cast Vydej (052, PCLDoklady), a ktere Doklad.SetNew pri startu prevezme.
''' </summary>
Public MustInherit Class IxlezaInterface_Doklady

    ''' <summary>Otevre doklad s danym ID.</summary>
    Public MustOverride Sub Open(ByVal ID As Integer)

End Class
End Namespace
