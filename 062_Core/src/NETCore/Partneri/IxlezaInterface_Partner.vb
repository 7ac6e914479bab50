Namespace NETCore.Partneri
''' <summary>
''' Rozhrani partneru, ktere implementuje cast Partneri (046, PCLInterface_Partneri) a ktere
''' Partner.SetNew pri startu prevezme. Kratke tvary volani doplni prazdny SourceListHandle.
''' </summary>
Public MustInherit Class IxlezaInterface_Partner

    ''' <summary>Zalozi noveho partnera; vraci jeho ID nebo -1.</summary>
    Public MustOverride Function Add(ByVal SourceListHandle As String) As Integer

    Public Function Add() As Integer
        Return Add("")
    End Function

    ''' <summary>Otevre kartu partnera; True, kdyz se karta ulozila.</summary>
    Public MustOverride Function Open(ByVal ID As Integer, ByVal SourceListHandle As String) As Boolean

    Public Function Open(ByVal ID As Integer) As Boolean
        Return Open(ID, "")
    End Function

    '''<summary>Otevre seznam partneru k vyberu; vraci ID vybraneho nebo 0.</summary>
    Public MustOverride Function List() As Integer

    '''<summary>Otevre nastaveni dodavatele.</summary>
    Public MustOverride Sub ShowSetting_Supplier(ByVal IDSupplier As Integer)

    '''<summary>Otevre kartu osoby (kontaktni osoby partnera); True, kdyz se karta ulozila.</summary>
    Public MustOverride Function OpenPerson(ByVal ID As Integer) As Boolean

End Class
End Namespace
