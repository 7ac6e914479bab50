Namespace NETCore.Doklady.Ostatni
''' <summary>
''' Rozhrani internich dokladu (pridani, otevreni), ktere plni cast InterniDoklady (021,
''' PCLInterniDoklady) a ktere InterniDoklad.SetNew pri startu prevezme.
''' </summary>
Public MustInherit Class IxlezaInterface_InterniDoklady
    ''' <summary>Zalozi interni doklad a otevre ho; vraci jeho ID.</summary>
    Public MustOverride Function Add() As Integer
    ''' <summary>Otevre interni doklad.</summary>
    Public MustOverride Sub Open(ByVal ID As Integer)
End Class
End Namespace
