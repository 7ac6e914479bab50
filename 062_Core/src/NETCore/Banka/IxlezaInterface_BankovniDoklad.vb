Namespace NETCore.Banka
''' <summary>
''' Bankovni doklady: rozhrani, ktere implementuje cast Banka (045, PCLBankovniDoklady) a ktere
''' BankovniDoklad.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_BankovniDoklad
    ''' <summary>Zalozi bankovni doklad; vraci jeho ID nebo -1.</summary>
    Function Add() As Integer
    Sub Open(ByVal ID As Integer)
    ''' <summary>Import bankovnich vypisu.</summary>
    Sub Import()
    ''' <summary>Zavazky a pohledavky partnera IDPartner.</summary>
    Sub Show_ZavazkyPohledavky(ByVal IDPartner As Integer)
End Interface
End Namespace
