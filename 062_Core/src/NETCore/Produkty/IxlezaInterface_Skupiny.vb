Namespace NETCore.Produkty
''' <summary>
''' Karta skupiny zbozi (022 PCLSkupiny), jak ji otviraji ostatni casti.
''' </summary>
Public Interface IxlezaInterface_Skupiny
    ''' <summary>Otevre kartu skupiny.</summary>
    Sub Open(ByVal IDSkupina As Integer)
End Interface
End Namespace
