''' <summary>
''' Zamek cen karty (SKLAD_Produkty.Price_Locked): zamcene ceny importy a generatory cen neprepisuji
''' (Produkt.Price_LockedCen). Held by no file; written from its callers (ctlCenySkupin,
''' Synaptic_Produkty_Ceny: InitControl with the card's ID).
''' </summary>
Public Class ctlPriceLocker
    Inherits UserControl

    Private WithEvents ChkZamek As New CheckBox With {.Name = "ChkZamek", .Dock = DockStyle.Fill, .Text = Ixleza.Controls.TSaver.TranslateObject("Zamknout ceny")}
    Private iID As Integer = -1
    Private iNacitam As Boolean

    Public Sub New()
        Height = 24
        Controls.Add(ChkZamek)
    End Sub

    ''' <summary>Nacte zamek cen karty ID.</summary>
    Public Sub InitControl(ByVal ID As Integer)
        iID = ID
        iNacitam = True
        ChkZamek.Checked = ID > 0 AndAlso Core.NETCore.Produkty.Produkt.Price_LockedCen(ID)
        iNacitam = False
    End Sub

    Private Sub ChkZamek_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkZamek.CheckedChanged
        If iNacitam OrElse iID < 1 Then Return
        Dim cm As New SqlClient.SqlCommand("UPDATE SKLAD_Produkty SET Price_Locked=@L WHERE ID=@ID", Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@L", If(ChkZamek.Checked, 1, 0))
            cm.Parameters.AddWithValue("@ID", iID)
            cm.ExecuteNonQuery()
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Sub
End Class
