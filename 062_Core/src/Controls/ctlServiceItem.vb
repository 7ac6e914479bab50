''' <summary>
''' Vyber sluzby do polozky (karta SKLAD_Produkty s Je_Sluzba=1): seznam sluzeb Polozka_Sluzba;
''' zmena vybrane sluzby vyvola OnItemChange. ViewAddButton se jen pamatuje.
''' </summary>
Public Class ctlServiceItem
    Inherits NETCore.Produkty.ActiveXControls.Polozka_Sluzba

    ''' <summary>Ktera cena se bere pro vybranou sluzbu.</summary>
    Public Shadows Enum TypCeny
        Prodejni = 0
        Zadefinovan = 1
        ''' <summary>Cena pro fyzickou osobu (053 sluzba objednavky), jako prodejni.</summary>
        Fyzicka_osoba = Prodejni
        ''' <summary>Bez ceny (podminena polozka cenove akce 022 ma cenu vlastni).</summary>
        ŻádnáCena = 250
    End Enum

    Public Event OnItemChange(ByVal NewID As Integer)

    Public Shadows Property p_VypocetCeny As TypCeny = TypCeny.Prodejni
    Public Property ViewAddButton As Boolean

    Private Sub ctlServiceItem_OnKartaChange(ByVal cSluzbaID As Integer) Handles Me.OnKartaChange
        RaiseEvent OnItemChange(cSluzbaID)
    End Sub
End Class
