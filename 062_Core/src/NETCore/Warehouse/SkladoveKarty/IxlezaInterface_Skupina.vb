Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>
''' Rozhrani skladovych skupin (karet zbozi ve skladu), ktere implementuje cast Sklad (008, PCLSkupiny).
''' </summary>
Public Interface IxlezaInterface_Skupina
    Function Open(ByVal ID As Integer) As Boolean
    ''' <summary>Otevre skladovou skupinu v danem skladu.</summary>
    Function Open(ByVal ID As Integer, ByVal IDSklad As Integer) As Boolean
    Sub ShowUI_Rezervace(ByVal IDSkupina As Integer)
    Sub ShowUI_RezervaceZakaznik(ByVal IDPartner As Integer)
    Sub ShowUI_Objednavky(ByVal IDSkupina As Integer)
    Function ShowUI_RezervaceDodavatel(ByVal IDDodavatel As Integer, ByVal ConfirmButton As Boolean) As Integer
End Interface
End Namespace
