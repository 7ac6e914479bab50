Namespace NETCore.Doklady.Ostatni
''' <summary>
''' Smlouvy: rozhrani, ktere implementuje cast Smlouvy (048, PCLSmlouvy) a ktere Smlouva.SetNew
''' pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_Smlouvy
    ''' <summary>Zalozi smlouvu a otevre ji; vraci jeji ID.</summary>
    Function Add() As Integer
    Sub Open(ByVal ID As Integer)
    ''' <summary>Otevre polozku (doklad) smlouvy.</summary>
    Sub OpenItem(ByVal ID As Integer)
End Interface
End Namespace
