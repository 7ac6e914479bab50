''' <summary>
''' The addresses a partner visited the shop from (SHOP_Visits.IP): how many visits came from
''' each and when the last one was, the latest first. FrmPrehledNavstev shows it for the selected
''' visit's partner.
''' </summary>
Public Class ipslist
    Inherits UserControl

    Friend WithEvents Grd As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .Name = "Grd"}

    Public Sub New()
        Controls.Add(Grd)
    End Sub

    Public Sub Nacist(IDPartner As Integer)
        Try
            Dim adapter As New SqlClient.SqlDataAdapter("SELECT IP, Count(ID) AS Pocet, Max(Datum_LogIn) AS Posledni FROM SHOP_Visits WHERE ID_Kontakt=@IDPartner GROUP BY IP ORDER BY Max(Datum_LogIn) DESC", Core.NETCore.Database.Connection)
            adapter.SelectCommand.Parameters.AddWithValue("@IDPartner", IDPartner)
            Dim ds As New DataSet
            adapter.Fill(ds, "Tbl")
            Grd.DataSource = ds.Tables(0)
            Core.NETCore.Database.Close(adapter)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
End Class
