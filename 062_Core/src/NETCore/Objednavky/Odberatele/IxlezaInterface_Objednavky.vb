Namespace NETCore.Objednavky.Odberatele
''' <summary>
''' Rozhrani objednavek odberatelu, ktere implementuje cast Objednavky (053,
''' PCLObjednavkyOdberatele) a ktere Objednavka.SetNew pri startu prevezme.
''' </summary>
Public MustInherit Class IxlezaInterface_Objednavky

    ''' <summary>Otevre objednavku s danym ID; True, kdyz se ulozila.</summary>
    Public MustOverride Function Open(ByVal ID As Integer) As Boolean

    ''' <summary>Vydej (realizace) objednavek partnera IDPartner.</summary>
    Public MustOverride Sub UIShowOrderRealization(ByVal IDPartner As Integer)

End Class
End Namespace
