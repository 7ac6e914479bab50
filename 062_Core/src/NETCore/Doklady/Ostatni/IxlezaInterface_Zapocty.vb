Namespace NETCore.Doklady.Ostatni
''' <summary>
''' Zapocty: rozhrani, ktere implementuje cast Zapocty (001, PCLZapocty) a ktere Zapocet.SetNew
''' pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_Zapocty
    ''' <summary>Zalozi zapocet partnera IDPartner (pod 1: uzivatel partnera vybere); vraci ID nebo 0.</summary>
    Function Add(ByVal IDPartner As Integer, Optional ByVal OpenImmediately As Boolean = True) As Integer
    Function Add() As Integer
    Sub Open(ByVal ID As Integer, Optional ByVal NewMode As Boolean = False)
End Interface
End Namespace
