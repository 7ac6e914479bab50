''' <summary>
''' Pohyby skladove skupiny v jednom skladu (okno frmSkladovaSkupina): polozky prijemek a vydejek
''' vsech karet skupiny (produkt skupiny nebo jeho podkarty) v danem skladu, nejnovejsi nahore.
''' </summary>
Public Class ctlPohyb_Skupina
    Inherits PohybyPanel

    ''' <summary>Nacte pohyby skupiny IDSkupina ve skladu IDSklad.</summary>
    Public Sub Nacist(ByVal IDSkupina As Integer, ByVal IDSklad As Integer)
        Pohyby.Nacist(IxleZaGrid1, Pohyby.PodminkaSkupiny & " AND SKLAD_Karty.ID_Sklad = @Sklad", IDSkupina, IDSklad)
    End Sub
End Class
