''' <summary>
''' Pohyby skladove skupiny ve vsech skladech (okno SkladovaMultiskupina): polozky prijemek a
''' vydejek vsech karet skupiny, se skladem karty, nejnovejsi nahore.
''' </summary>
Public Class ctlPohybMultiskupina
    Inherits PohybyPanel

    ''' <summary>Nacte pohyby skupiny IDSkupina ve vsech skladech.</summary>
    Public Sub Nacist(ByVal IDSkupina As Integer)
        Pohyby.Nacist(IxleZaGrid1, Pohyby.PodminkaSkupiny, IDSkupina, -1)
    End Sub
End Class
