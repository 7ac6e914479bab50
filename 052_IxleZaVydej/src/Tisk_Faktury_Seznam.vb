' Lists issued invoices that are neither printed nor cancelled and sends the selected ones to the
' bulk print dialog. The caller runs Nacist before showing the window. After the print dialog
' closes the list is loaded again.
Imports System.Data.SqlClient
''' <summary>
''' Seznam dosud netistenych vydanych faktur (nestornovanych), z nehoz se oznacene tisknou
''' hromadnym tiskem (H_Tisk_Doklady). Otevira ji pripad "Print" seznamu vydanych dokladu
''' (ctlDoklady), jehoz klic nema zadny nastroj panelu.
''' </summary>
Public Class Tisk_Faktury_Seznam
    Inherits Form

    ''' <summary>
    ''' Full-row selection lets the Tisk button read the ID cell from every selected row; the grid
    ''' is read-only and offers no new-row line.
    ''' </summary>
    Friend Grd As New DataGridView With {.Name = "Grd", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Friend WithEvents BtnTisk As New Button With {.Name = "BtnTisk", .Text = "Tisk", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "Tisk faktur"
        Size = New Size(600, 400)
        Controls.Add(Grd) : Controls.Add(BtnTisk)
    End Sub

    Public Sub Nacist()
        Dim dt As New DataTable
        ' A NULL Printed or Je_Storno counts as 0. The type and kind are passed as the integer
        ' values of the issued-invoice enums.
        Dim cm As New SqlCommand("SELECT D.ID, D.Cislo_Dokladu, D.Datum, K.NazevFirmy, D.Castka FROM DOKLADY D LEFT JOIN SYSTEM_Kontakty K ON K.ID=D.ID_Kontakt " &
                                 "WHERE D.ID_TypDokladu=@Typ AND D.ID_DruhDokladu=@Druh AND isnull(D.Printed,0)=0 AND isnull(D.Je_Storno,0)=0 ORDER BY D.Datum, D.ID", Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Typ", CInt(Core.NETCore.Doklady.Vydane.Enums.Typy.Vydane))
            cm.Parameters.AddWithValue("@Druh", CInt(Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura))
            dt.Load(cm.ExecuteReader)
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
        Grd.DataSource = dt
    End Sub

    Private Sub BtnTisk_Click(sender As Object, e As EventArgs) Handles BtnTisk.Click
        ' IDs are collected in the grid's SelectedRows order, which need not be the displayed
        ' order.
        Dim IDs = Grd.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("ID").Value)).ToList
        If IDs.Count = 0 Then Exit Sub
        Using frm As New H_Tisk_Doklady(IDs, Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura)
            frm.ShowDialog(Me)
        End Using
        ' The list is reloaded after the print dialog closes, so it shows the Printed flags as
        ' they stand now.
        Nacist()
    End Sub
End Class
