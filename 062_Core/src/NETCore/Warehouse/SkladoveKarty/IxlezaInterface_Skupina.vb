Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>
''' Rozhrani skladovych karet skupiny, ktere implementuje cast Sklad (008, PCLSkupiny) a ktere
''' Skupina.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_Skupina
    ''' <summary>Otevre skladove karty skupiny.</summary>
    Function Open(ByVal ID As Integer) As Boolean
End Interface
End Namespace
