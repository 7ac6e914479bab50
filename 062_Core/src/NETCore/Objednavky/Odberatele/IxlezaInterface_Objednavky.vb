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

    ''' <summary>Nova objednavka; partnera vybere uzivatel. Vraci ID objednavky, -1 pri zruseni.</summary>
    Public MustOverride Function Add() As Integer

    ''' <summary>Nova objednavka partnera IDPartner (provozovna: pro jeji sidlo).</summary>
    Public MustOverride Function Add(ByVal IDPartner As Integer) As Integer

    ''' <summary>Tisk proformy dodaciho listu k objednavce.</summary>
    Public MustOverride Sub UIShowProformaDLDialog(ByVal ID As Integer)

    ''' <summary>Informace o nove prijate objednavce z e-shopu.</summary>
    Public MustOverride Sub UIShowEshopOrderDialog()

End Class
End Namespace
