Namespace NETCore.Produkty
''' <summary>
''' Rozhrani skupin zbozi, ktere implementuje cast Produkty (022, PCLSkupiny) a ktere
''' Skupina.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_Skupina
    ''' <summary>Zalozi skupinu daneho typu (s pruvodcem) a vrati jeji ID.</summary>
    Function Add(ByVal Typ As Enums.TypKarty, ByVal ShowWizard As Boolean) As Integer
    ''' <summary>Otevre kartu skupiny.</summary>
    Sub Open(ByVal ID As Integer)
End Interface
End Namespace
