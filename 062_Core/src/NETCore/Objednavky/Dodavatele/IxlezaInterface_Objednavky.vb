Namespace NETCore.Objednavky.Dodavatele
''' <summary>
''' Rozhrani objednavek dodavatelum, ktere implementuje cast Objednavky (053,
''' PCLObjednavkyDodavatele) a ktere Objednavka.SetNew pri startu prevezme.
''' </summary>
Public MustInherit Class IxlezaInterface_Objednavky

    ''' <summary>Otevre objednavku s danym ID; True, kdyz se ulozila.</summary>
    Public MustOverride Function Open(ByVal Parent As Ixleza.Controls.IForm, ByVal ID As Integer) As Boolean

End Class
End Namespace
