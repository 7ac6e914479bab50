''' <summary>
''' Kontrola objednávek u dodavatelů při uzavírání po položkách (OrderClosingTypes.ByItems):
''' otevřené položky (dosud nedodané množství) objednávek u dodavatele (ID_Typ=2) střediska.
''' </summary>
Public Class ctlObjednavkyDodavatelByItems
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Docked to fill the control.
    ''' </summary>
    Friend WithEvents Grd As New Core.IxleZaGrid With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(Grd)
    End Sub

    Public Sub Nacist()
        ' An item is open while its delivered quantity, with NULL counted as 0, is below the
        ' ordered quantity: 10 ordered with 4 delivered is listed, 10 delivered is not. Only
        ' supplier orders of the session's cost centre are included, oldest order first.
        Grd.LoadData("SELECT OBJEDNAVKY_Polozky.ID, OBJEDNAVKY.Cislo_Objednavky, OBJEDNAVKY.Datum, V_KONTAKTY_NAZEV.Nazev AS Dodavatel, " &
                     "OBJEDNAVKY_Polozky.Produkt_Text, OBJEDNAVKY_Polozky.Mnozstvi, isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano, 0) AS Dodano " &
                     "FROM OBJEDNAVKY_Polozky INNER JOIN OBJEDNAVKY ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " &
                     "LEFT JOIN V_KONTAKTY_NAZEV ON V_KONTAKTY_NAZEV.ID = OBJEDNAVKY.ID_Kontakt " &
                     "WHERE OBJEDNAVKY.ID_Typ = 2 AND OBJEDNAVKY.ID_Stredisko = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko &
                     " AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano, 0) < OBJEDNAVKY_Polozky.Mnozstvi ORDER BY OBJEDNAVKY.Datum, OBJEDNAVKY_Polozky.ID")
    End Sub
End Class
