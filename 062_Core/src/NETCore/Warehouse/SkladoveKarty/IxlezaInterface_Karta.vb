Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>Rozhrani skladovych karet, ktere Karta.SetNew pri startu prevezme.</summary>
Public Interface IxlezaInterface_Karta
    ''' <summary>Otevre skladovou kartu.</summary>
    Sub Open(ByVal ID As Integer)
End Interface
End Namespace
