' Fills a combo with the catalogue's vehicle manufacturers for one car type, fetching them from
' the web service on each call.
Namespace NETCore.Catalogs.Tecdoc
''' <summary>Vyrobci vozidel katalogu do vyberu (hodnota ID vyrobce, text nazev).</summary>
Public Class VehicleManufacturers
    Public Shared Sub LoadVehicleManufacturers(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal CarType As Integer, ByVal IDVybrany As Integer, ByVal PrazdnaPolozka As Boolean)
        Dim ws As New Core.TecDocProxy.TecdocToCatService(Setting.SettingForTecDoc.IxlezaCustomURL)
        Cbo.Items.Clear()
        ' The optional blank entry has the value -1 and a single space as its text.
        If PrazdnaPolozka Then Cbo.Items.Add(-1, " ")
        For Each m In ws.getVehicleManufacturers2(New Core.TecDocProxy.VehicleManufacturers2Request With {.carType = CarType, .provider = Setting.SettingForTecDoc.Provider, .lang = Setting.SettingForTecDoc.Lang, .countriesCarSelection = Setting.SettingForTecDoc.Country}).data.array
            ' A manufacturer without an ID gets the value 0; the item whose ID equals IDVybrany
            ' becomes selected.
            Dim it = Cbo.Items.Add(CInt(m.manuId.GetValueOrDefault), m.manuName)
            If m.manuId.GetValueOrDefault = IDVybrany Then Cbo.SelectedItem = it
        Next
    End Sub
End Class
End Namespace
