Imports Core.NETCore.Produkty.Enums

Namespace NETCore.InventuraSkladu
''' <summary>
''' Inventury skladu (061 IxleZa.Inventura.PCLInventura), jak je volaji ostatni casti.
''' </summary>
Public Interface IxlezaInterface_Inventura
    ''' <summary>Zalozi novou inventuru (navrh) a otevre ji; vraci jeji ID, -1 = nezalozena.</summary>
    Function Add() As Integer
    ''' <summary>Zalozi inventuru omezenou na skupinu dane urovne skladu a otevre ji.</summary>
    Function Add(ByVal Uroven As UrovenSkladu, ByVal IDSkupina As Integer) As Integer
    ''' <summary>Otevre inventuru s danym ID.</summary>
    Sub Open(ByVal ID As Integer)
End Interface
End Namespace
