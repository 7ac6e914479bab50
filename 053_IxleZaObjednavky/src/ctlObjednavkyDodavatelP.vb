''' <summary>
''' Objednávky u dodavatelů - položkové zobrazení (karta seznamu frmList_ObjednavkyVydane):
''' jeden řádek na položku objednávky u dodavatele (ID_Typ=2) střediska, od nejnovější objednávky.
''' </summary>
Public Class ctlObjednavkyDodavatelP
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Grd As New Core.IxleZaGrid With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(Grd)
    End Sub

    Public Sub Nacist()
        Grd.LoadData("SELECT OBJEDNAVKY_Polozky.ID, OBJEDNAVKY.Cislo_Objednavky, OBJEDNAVKY.Datum, V_KONTAKTY_NAZEV.Nazev AS Dodavatel, " &
                     "OBJEDNAVKY_Polozky.Produkt_Text, OBJEDNAVKY_Polozky.Mnozstvi, OBJEDNAVKY_Polozky.Cena_MJ " &
                     "FROM OBJEDNAVKY_Polozky INNER JOIN OBJEDNAVKY ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " &
                     "LEFT JOIN V_KONTAKTY_NAZEV ON V_KONTAKTY_NAZEV.ID = OBJEDNAVKY.ID_Kontakt " &
                     "WHERE OBJEDNAVKY.ID_Typ = 2 AND OBJEDNAVKY.ID_Stredisko = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko &
                     " ORDER BY OBJEDNAVKY.Datum DESC, OBJEDNAVKY_Polozky.ID")
    End Sub
End Class
