''' <summary>
''' Reklamace dodavatele (karta "Reklamace" okna frmSupplierStat): reklamace (REKLAMACE, část 027)
''' zboží, jehož dodavatelem je iIDDodavatel, od nejnovější.
''' </summary>
Public Class ctlSupplierReclamationStat
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Grd As New Core.IxleZaGrid With {.Name = "Grd", .Dock = DockStyle.Fill}

    ''' <summary>Dodavatel, jehož reklamace se ukazují (nastaví Nacist).</summary>
    Public Property iIDDodavatel As Integer = -1

    Public Sub New()
        Controls.Add(Grd)
    End Sub

    Public Sub Nacist(ByVal IDDodavatel As Integer)
        iIDDodavatel = IDDodavatel
        Dim da As New SqlClient.SqlDataAdapter("SELECT REKLAMACE.ID, REKLAMACE.Cislo, REKLAMACE.DT_Prijeti, SKLAD_Produkty.Kod_Zbozi, " &
            "REKLAMACE.Mnozstvi, REKLAMACE.DOD_Vyreseno, REKLAMACE.DOD_VyresenoDatum " &
            "FROM REKLAMACE INNER JOIN SKLAD_Produkty ON SKLAD_Produkty.ID = REKLAMACE.ID_Produkt " &
            "WHERE SKLAD_Produkty.ID_Dodavatel = @ID_Dodavatel ORDER BY REKLAMACE.DT_Prijeti DESC, REKLAMACE.ID DESC", Core.NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@ID_Dodavatel", IDDodavatel)
        Dim tbl As New DataTable
        da.Fill(tbl)
        Grd.DataSource = tbl
    End Sub
End Class
