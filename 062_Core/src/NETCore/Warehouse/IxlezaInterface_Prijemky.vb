Namespace NETCore.Warehouse
''' <summary>
''' Rozhrani prijemek, ktere implementuje cast Prijem (009, PCLPrijemky), a ktere Prijemka.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_Prijemky

    ''' <summary>Otevre doklad s danym ID; True, kdyz se zavre OK.</summary>
    Function Open(ByVal ID As Integer) As Boolean
    ''' <summary>Vybrany druh prijmu, -1 pri zruseni.</summary>
    Function Get_DruhPrijmu(Optional SelectedID As Integer = -1) As Integer
    ''' <summary>Rychly prijem jednoho produktu.</summary>
    Function FastInventaryAdd(ByVal IDProdukt As Integer) As Boolean
    ''' <summary>Rychly prijem produktu skupiny od dodavatele.</summary>
    Function FastInventaryAdd(ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer) As Boolean

End Interface
End Namespace
