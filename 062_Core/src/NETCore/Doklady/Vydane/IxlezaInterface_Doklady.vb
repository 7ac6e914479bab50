Namespace NETCore.Doklady.Vydane
''' <summary>
''' Vydane doklady: rozhrani, ktere implementuje cast Vydej (052, PCLDoklady) a ktere Doklad.SetNew
''' pri startu prevezme.
''' </summary>
Public MustInherit Class IxlezaInterface_Doklady
    ''' <summary>Zalozi doklad (partnera IDPartner); vraci jeho ID nebo -1.</summary>
    Public MustOverride Function Add() As Integer
    Public MustOverride Function Add(ByVal IDPartner As Integer) As Integer
    ''' <summary>Otevre doklad ID; True, kdyz se ulozil.</summary>
    Public MustOverride Function Open(ByVal ID As Integer) As Boolean
    Public MustOverride Function Storno(ByVal ID As Integer) As Boolean
    ''' <summary>Prodane polozky partnera.</summary>
    Public MustOverride Sub ShowUISellItems(ByVal IDPartner As Integer)
    ''' <summary>Fakturace dodacich listu partnera.</summary>
    Public MustOverride Sub ShowUIMakeInvoices(ByVal IDPartner As Integer)
    Public MustOverride Sub ShowUIMakeCreditNotes(ByVal IDPartner As Integer)
    ''' <summary>Vyber prodane polozky partnera; vraci jeji ID nebo -1.</summary>
    Public MustOverride Function ShowUIGetSelltem(ByVal IDPartner As Integer) As Integer
    Public MustOverride Function ShowUIGetSelltem(ByVal IDPartner As Integer, ByVal IDSkupina As Integer) As Integer
    Public MustOverride Function ShowUIGetSelltem(ByVal IDPartner As Integer, ByVal IDSkupina As Integer, ByVal JenNevracene As Boolean) As Integer
End Class
End Namespace
