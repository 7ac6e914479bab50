Namespace NETCore.Produkty
''' <summary>
''' Vyberova okna produktu: rozhrani, ktere implementuje cast Produkty (022, PCLUI) a ktere
''' UI.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_UI
    ''' <summary>Vyber produktu; vraci jeho ID nebo -1.</summary>
    Function GetProdukt(ByVal HledanyText As String, ByVal TypKarty As Enums.TypKarty, ByVal HledatJak As Core.Enums.MetodaHledani, ByVal ZobrazitArchivovane As Boolean, ByVal Nehledat As Boolean, ByVal PanelHledani As Boolean, ByVal OblastHledani As Enums.FindOptions) As Integer
    ''' <summary>Vyber dodavatele; vraci jeho ID nebo -1.</summary>
    Function VyberDodavatele(ByVal HledanyText As String) As Integer
    Function GetProductFullForm() As Integer
End Interface
End Namespace
