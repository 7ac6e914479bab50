Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>
''' Skladove karty: rozhrani, ktere implementuje cast Sklad (008, PCLKarty) a ktere Karta.SetNew pri
''' startu prevezme.
''' </summary>
Public Interface IxlezaInterface_Karta
    ''' <summary>Zalozi kartu produktu IDProdukt na skladu IDSklad; vraci jeji ID nebo -1.</summary>
    Function Add(ByVal IDProdukt As Integer, ByVal IDSklad As Integer) As Integer
    Function Open(ByVal ID As Integer) As Boolean
    ''' <summary>Rezervace produktu, zakaznika; objednavky produktu.</summary>
    Sub ShowUI_Rezervace(ByVal IDProdukt As Integer)
    Sub ShowUI_RezervaceZakaznik(ByVal IDPartner As Integer)
    Sub ShowUI_Objednavky(ByVal IDProdukt As Integer)
End Interface
End Namespace
