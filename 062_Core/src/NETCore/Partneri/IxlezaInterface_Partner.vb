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

    Public MustOverride Function List(ByVal HledanyText As String) As Integer
    Public MustOverride Function List(ByVal HledanyText As String, ByVal Metoda As Core.Enums.MetodaHledani) As Integer
    Public MustOverride Function List(ByVal HledanyText As String, ByVal StavKarty As Enums.StavKarty, ByVal PravniForma As Enums.PravniForma, ByVal Metoda As Core.Enums.MetodaHledani, ByVal Rozsah As Enums.RozsahHledani, ByVal ViewBranchSelect As Boolean) As Integer

    '''<summary>Zalozi provozovnu (pobocku) sidla; vraci jeji ID nebo -1.</summary>
    Public MustOverride Function Add_Provozovna(ByVal IDSidlo As Integer) As Integer
    '''<summary>Zalozi dealera sidla; vraci jeho ID nebo -1.</summary>
    Public MustOverride Function Add_Dealer(ByVal IDSidlo As Integer) As Integer
    '''<summary>Vyber provozovny sidla; vraci jeji ID nebo -1.</summary>
    Public MustOverride Function AK_Upresnit_Provozovnu(ByVal IDSidlo As Integer) As Integer

    Public MustOverride Sub ShowSetting_Supplier(ByVal IDSupplier As Integer, ByVal Sekce As UI.SupllierSection)
    Public MustOverride Sub ShowSetting_EDI(ByVal IDSupplier As Integer)
    Public MustOverride Sub ShowPriceSetting(ByVal IDpartner As Integer)
    Public MustOverride Function SupplierEditCode(ByVal IDMinicross As Integer) As Boolean
    Public MustOverride Function SupplierAddCode(ByVal IDSupplier As Integer, ByVal SupplierCode As String, ByVal SupplierPrefix As String, ByVal SupplierBrand As String, ByVal SuppplierName As String) As Integer

    '''<summary>Seznam CRM jednani (vsech, partnera, partnera a dokladu).</summary>
    Public MustOverride Sub ShowCRM()
    Public MustOverride Sub ShowCRM(ByVal IDPartner As Integer)
    Public MustOverride Sub ShowCRM(ByVal IDPartner As Integer, ByVal IDDoklad As Integer)

End Class
End Namespace
