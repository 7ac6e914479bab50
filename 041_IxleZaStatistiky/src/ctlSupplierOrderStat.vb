''' <summary>
''' Spolehlivost dodávek (karta okna frmSupplierStat): položky objednávek u dodavatele
''' (OBJEDNAVKY s ID_Typ 2, část 053) s objednaným, dodaným a zrušeným množstvím, od nejnovější.
''' </summary>
Public Class ctlSupplierOrderStat
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Grd As New Core.IxleZaGrid With {.Name = "Grd", .Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(Grd)
    End Sub

    Public Sub Nacist(ByVal IDDodavatel As Integer)
        Dim da As New SqlClient.SqlDataAdapter("SELECT OBJEDNAVKY_Polozky.ID, OBJEDNAVKY.Cislo_Objednavky, OBJEDNAVKY.Datum, OBJEDNAVKY.Termin, " &
            "OBJEDNAVKY_Polozky.Produkt_Text, OBJEDNAVKY_Polozky.Mnozstvi, OBJEDNAVKY_Polozky.Mnozstvi_Dodano, OBJEDNAVKY_Polozky.Mnozstvi_Zruseno " &
            "FROM OBJEDNAVKY_Polozky INNER JOIN OBJEDNAVKY ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " &
            "WHERE OBJEDNAVKY.ID_Typ = 2 AND OBJEDNAVKY.ID_Kontakt = @ID_Dodavatel ORDER BY OBJEDNAVKY.Datum DESC, OBJEDNAVKY_Polozky.ID", Core.NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@ID_Dodavatel", IDDodavatel)
        Dim tbl As New DataTable
        da.Fill(tbl)
        Grd.DataSource = tbl
    End Sub
End Class
