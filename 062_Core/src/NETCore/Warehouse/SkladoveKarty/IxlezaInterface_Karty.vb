Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>
''' Skladove karty (008 IxleZa.Sklad.PCLKarty), jak je volaji ostatni casti.
''' </summary>
Public Interface IxlezaInterface_Karty
    ''' <summary>Otevre skladovou kartu s danym ID.</summary>
    Sub Open(ByVal ID As Integer)
End Interface
End Namespace
