' Shows the products under a group in a modal list with code, name and stock in one warehouse, and
' returns the confirmed ID or -1.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class UI

    ''' <summary>
    ''' Vyber produktu skupiny IDSkupina (kod, nazev, stav na skladu IDSklad) v okne; predvybrany je
    ''' IDVybrany. Vraci ID vybraneho produktu, -1 = nevybrano.
    ''' </summary>
    Public Shared Function List_Produkty(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal JenSkladem As Boolean, ByVal IDVybrany As Integer, ByVal IDDodavatel As Integer, ByVal Modalni As Boolean, ByVal Archivovane As Boolean, ByVal ZobrazitStav As Boolean) As Integer
        Dim t As New DataTable
        ' Stock is the SUM of all the product's cards in that warehouse, giving one row per
        ' product. str rounds it to a whole number and ltrim drops the padding, so 12.6 shows as
        ' (13) and a product with no card shows (0).
        Dim a As New SqlDataAdapter("SELECT P.ID, isnull(P.Kod_Zbozi,'') + ' ' + isnull(P.Nazev_2,'') + ' (' + ltrim(str(isnull((SELECT sum(K.MJ_FIFO) FROM SKLAD_Karty K WHERE K.ID_Produkt=P.ID AND K.ID_Sklad=@Sklad),0))) + ')' AS Nazev " &
                                    "FROM SKLAD_Produkty P WHERE P.ID_Parent=@Skupina AND (@Dodavatel<1 OR P.ID_Dodavatel=@Dodavatel) ORDER BY P.Kod_Zbozi", Database.Connection)
        a.SelectCommand.Parameters.AddWithValue("@Sklad", IDSklad)
        a.SelectCommand.Parameters.AddWithValue("@Skupina", IDSkupina)
        a.SelectCommand.Parameters.AddWithValue("@Dodavatel", IDDodavatel)
        Try
            a.Fill(t)
        Finally
            Database.Close(a)
        End Try
        Using f As New Form With {.Text = Ixleza.Controls.TSaver.TranslateObject("Produkty skupiny"), .Width = 420, .Height = 360, .StartPosition = FormStartPosition.CenterParent}
            Dim Seznam As New ListBox With {.Dock = DockStyle.Fill, .DataSource = t, .DisplayMember = "Nazev", .ValueMember = "ID"}
            Dim OK As New Button With {.Dock = DockStyle.Bottom, .Text = "OK", .DialogResult = DialogResult.OK}
            f.Controls.Add(Seznam)
            f.Controls.Add(OK)
            f.AcceptButton = OK
            ' Preselection happens in Shown, once the window is displayed. An IDVybrany of 0 or
            ' less keeps the list's default selection.
            AddHandler f.Shown, Sub() If IDVybrany > 0 Then Seznam.SelectedValue = IDVybrany
            If f.ShowDialog() <> DialogResult.OK OrElse Seznam.SelectedValue Is Nothing Then Return -1
            Return CInt(Seznam.SelectedValue)
        End Using
    End Function

End Class
End Namespace
