''' <summary>
''' Pohyby skladove karty, jak je ukazuje zalozka Pohyby okna frmSkladovaKarta: polozky prijemek a
''' vydejek (DOKLADY_Polozky s ID_SkladKarta karty, doklad v DOKLADY_Prijemky), nejnovejsi nahore.
''' Okno cte vybranou polozku z IxleZaGrid1 (ID, Mnozstvi_Prijem).
''' </summary>
Public Class ctlPohyb_Karta
    Inherits PohybyPanel

    ''' <summary>Nastavi se prvnim nactenim; okno podle nej nacita az pri otevreni zalozky.</summary>
    Public Property IsInitialized As Boolean = False

    ''' <summary>Nacte pohyby karty IDKarta.</summary>
    Public Sub Nacist(ByVal IDKarta As Integer)
        IsInitialized = True
        Pohyby.Nacist(IxleZaGrid1, "DOKLADY_Polozky.ID_SkladKarta = @ID", IDKarta, -1)
    End Sub
End Class
