Namespace NETCore.Reklamace
''' <summary>
''' Rozhrani reklamaci, ktere implementuje cast Reklamace (027, PCLReklamace) a ktere
''' Reklamace.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_Reklamace
    ''' <summary>Zalozi reklamaci; vraci jeji ID.</summary>
    Function Add() As Integer
    ''' <summary>Otevre reklamaci.</summary>
    Sub Open(ByVal ID As Integer)
End Interface
End Namespace
