Namespace NETCore.Warehouse
''' <summary>
''' Rozhrani vydejek (dodacich listu), ktere implementuje cast Vydej (052, PCLVydejky) a ktere
''' Vydejka.SetNew pri startu prevezme.
''' </summary>
Public MustInherit Class IxlezaInterface_Vydejky

    ''' <summary>Otevre vydejku (dodaci list) s danym ID.</summary>
    Public MustOverride Sub Open(ByVal ID As Integer)

    ''' <summary>Pruvodce vystavenim dobropisu k vydejkam (zpetne listy 027).</summary>
    Public MustOverride Sub UI_ShowCreditNoteWizard()

    ''' <summary>Vystavi novou vydejku (partner vybrany ze seznamu) a otevre ji; vraci jeji ID, -1 bez vydejky.</summary>
    Public MustOverride Function Add() As Integer

    ''' <summary>Rychly odpis produktu ze skladu (dialog 052); True, kdyz ho uzivatel potvrdi.</summary>
    Public MustOverride Function FastInventaryRemove(ByVal IDProdukt As Integer) As Boolean

End Class
End Namespace
