Namespace NETCore.Prevodniky
''' <summary>
''' Rozhrani cross referenci (OE cisel), ktere implementuje cast Cross (057, PCLCross) a ktere
''' Cross.SetNew pri startu prevezme.
''' </summary>
Public MustInherit Class IxlezaInterface_Cross
    ''' <summary>Zalozi nove OE cislo (otevre jeho kartu).</summary>
    Public MustOverride Function Add() As Integer
    ''' <summary>Zalozi nove OE cislo s predvyplnenym cislem.</summary>
    Public MustOverride Function Add(ByVal NewOE As String) As Integer
    ''' <summary>Otevre kartu OE cisla.</summary>
    Public MustOverride Sub Open(ByVal ID As Integer)
End Class
End Namespace
