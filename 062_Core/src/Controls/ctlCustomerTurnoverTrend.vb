''' <summary>
''' Vyvoj obratu zakaznika: pocet jeho dokladu (DOKLADY.ID_Kontakt) po mesicich za posledni rok.
''' </summary>
Public Class ctlCustomerTurnoverTrend
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The grid is read-only and has no new-row line, so it only displays the monthly counts.
    ''' </summary>
    Private Grd As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

    Public Sub New()
        MyBase.New()
        Me.Controls.Add(Grd)
    End Sub

    Public Sub Nacist(ByVal IDPartner As Integer)
        ' Only months that have documents appear; there are no zero rows for empty months. Rows
        ' run oldest first.
        Dim cm As New SqlCommand("SELECT YEAR(Datum) AS Rok, MONTH(Datum) AS Mesic, COUNT(*) AS Doklady FROM DOKLADY WHERE ID_Kontakt=@ID AND Datum>=@Od GROUP BY YEAR(Datum), MONTH(Datum) ORDER BY YEAR(Datum), MONTH(Datum)", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDPartner)
        ' The window starts on today's date one year back, so the first month is counted only from
        ' that day.
        cm.Parameters.AddWithValue("@Od", Date.Today.AddYears(-1))
        Dim dt As New DataTable
        Using da As New SqlDataAdapter(cm)
            da.Fill(dt)
        End Using
        Grd.DataSource = dt
    End Sub

End Class
