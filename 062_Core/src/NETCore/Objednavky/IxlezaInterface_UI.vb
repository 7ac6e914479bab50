Namespace NETCore.Objednavky
''' <summary>
''' Vyber objednavek ze seznamu, ktery implementuje cast Objednavky (053, PCLUI).
''' </summary>
Public MustInherit Class IxlezaInterface_UI

    ''' <summary>Vybrane objednavky partnera; pri zruseni prazdny seznam.</summary>
    Public MustOverride Function ListGroup(ByVal IDPartner As Integer, ByVal Typ As Enums.TypObjednavky, ByVal DatumOd As Date, ByVal DatumDo As Date, ByVal OpenOnly As Boolean) As List(Of Integer)

    ''' <summary>Jedna vybrana objednavka; pri zruseni -1.</summary>
    Public MustOverride Function ListItem(ByVal IDPartner As Integer, ByVal Typ As Enums.TypObjednavky, ByVal DatumOd As Date, ByVal DatumDo As Date, ByVal OpenOnly As Boolean) As Integer

End Class
End Namespace
