Namespace NETCore.Objednavky.Dodavatele
''' <summary>
''' Rozhrani objednavek u dodavatelu, ktere implementuje cast Objednavky (053,
''' PCLObjednavkyDodavatele) a ktere Objednavka.SetNew pri startu prevezme.
''' </summary>
Public MustInherit Class IxlezaInterface_Objednavky

    ''' <summary>Spusti pruvodce novou objednavkou.</summary>
    Public MustOverride Function Add() As Integer

    ''' <summary>Spusti pruvodce novou objednavkou u dodavatele IDDodavatel.</summary>
    Public MustOverride Function Add(ByVal IDDodavatel As Integer) As Integer

    Public MustOverride Function Delete(ByVal ID As Integer) As Boolean

    ''' <summary>Otevre objednavku v okne rodice.</summary>
    Public MustOverride Function Open(ByVal Parent As Ixleza.Controls.IForm, ByVal ID As Integer) As Boolean

    ''' <summary>Otevre objednavku jako dialog; True, kdyz se zavrel s OK.</summary>
    Public MustOverride Function OpenDialog(ByVal ID As Integer) As Boolean

    ''' <summary>Rychla objednavka vybranych skupin zbozi.</summary>
    Public MustOverride Function UIShowFastOrder(ByVal Parent As Ixleza.Controls.IForm, ByVal GroupIDs As List(Of Integer)) As Integer

    ''' <summary>
    ''' Zalozi bez pruvodce objednavku u dodavatele IDDodavatel pro stredisko a sklad relace Session,
    ''' v mene dodavatele; Skupina je skupina objednavek. Vraci ID objednavky (053 ctlOrderRequests).
    ''' </summary>
    Public Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDodavatel As Integer, Optional ByVal Skupina As String = "") As Integer
        Return Objednavka.Create(Session, IDDodavatel, Partneri.Partner.IDCurrency(IDDodavatel), 1, Skupina)
    End Function

End Class
End Namespace
