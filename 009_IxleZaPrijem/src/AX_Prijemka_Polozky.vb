''' <summary>
''' Polozky prijemky (DOKLADY_Polozky s ID_Prijemka), jak je ukazuje okno Prijemka: produkt,
''' mnozstvi prijate, jednotka a ceny. Nacist ji plni pro prijemku a jejiho dodavatele.
''' </summary>
Public Class AX_Prijemka_Polozky
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Grd As Core.IxleZaGrid

    Private iIDPrijemka As Integer = -1
    Private iIDDodavatel As Integer = -1

    Public Sub New()
        Grd = PridatGrid(Me)
    End Sub

    ''' <summary>Prida ovladaci Owner grid polozek (Grd) roztazeny pres cely ovladac a vrati ho.</summary>
    Friend Shared Function PridatGrid(ByVal Owner As Control) As Core.IxleZaGrid
        Dim Grd As New Core.IxleZaGrid With {.Dock = DockStyle.Fill, .Name = "Grd"}
        Owner.Controls.Add(Grd)
        Return Grd
    End Function

    ''' <summary>Nacte polozky prijemky IDPrijemka (dodavatel IDDodavatel).</summary>
    Public Sub Nacist(ByVal IDPrijemka As Integer, ByVal IDDodavatel As Integer)
        iIDPrijemka = IDPrijemka
        iIDDodavatel = IDDodavatel
        Dim cm As New SqlClient.SqlCommand("SELECT DOKLADY_Polozky.ID, DOKLADY_Polozky.ID_Produkt, SKLAD_Produkty.Kod_Zbozi AS Kod, DOKLADY_Polozky.Mnozstvi_Prijem AS Mnozstvi, " &
                                           "DOKLADY_Polozky.Cena_MJ_Nakupni, DOKLADY_Polozky.Cena_MJ_PoSleve, DOKLADY_Polozky.Cena_Celkem_PoSleve, DOKLADY_Polozky.Poznamka " &
                                           "FROM DOKLADY_Polozky LEFT OUTER JOIN SKLAD_Produkty ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID " &
                                           "WHERE DOKLADY_Polozky.ID_Prijemka = @ID ORDER BY DOKLADY_Polozky.ID", Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDPrijemka)
        Naplnit(Grd, cm)
    End Sub

    ''' <summary>Naplni Grd radky prikazu cm (prikaz zavre) a vrati jejich pocet; chybu ohlasi a vrati 0.</summary>
    Friend Shared Function Naplnit(ByVal Grd As Core.IxleZaGrid, ByVal cm As SqlClient.SqlCommand) As Integer
        Try
            Dim dt As New DataTable
            Using da As New SqlClient.SqlDataAdapter(cm)
                da.Fill(dt)
            End Using
            Grd.DataSource = dt
            Return dt.Rows.Count
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Return 0
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Function
End Class
