Namespace NETCore.Banka
''' <summary>
''' Rozhrani bankovnich dokladu (platby vypisu), ktere implementuje cast Banka (045,
''' PCLBankovniDoklady) a ktere BankovniDoklad.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_BankovniDoklad
    ''' <summary>Zalozi novou platbu a vrati jeji ID.</summary>
    Function Add() As Integer
    Sub Open(ByVal ID As Integer)
    ''' <summary>Import bankovniho vypisu ze souboru.</summary>
    Sub Import()
    ''' <summary>Zavazky a pohledavky partnera.</summary>
    Sub Show_ZavazkyPohledavky(ByVal IDPartner As Integer)
End Interface
End Namespace
