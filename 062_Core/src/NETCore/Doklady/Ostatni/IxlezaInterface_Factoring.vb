Namespace NETCore.Doklady.Ostatni
''' <summary>
''' Factoring: rozhrani, ktere implementuje cast Factoring (037, PCLFactoring) a ktere
''' Factoring.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_Factoring
    ''' <summary>Zalozi factoringovy doklad a otevre jej; vraci jeho ID.</summary>
    Function Add() As Integer
    Sub Open(ByVal ID As Integer)
End Interface
End Namespace
