' Shows the products under a group in a modal list, each labelled with its code and its stock
' quantity in one warehouse. It returns the ID the user confirms.
Namespace NETCore.Produkty
Partial Public Class UI

    ''' <summary>
    ''' Vyber produktu skupiny IDSkupina (SKLAD_Produkty s ID_Parent skupiny) se stavem ve skladu
    ''' IDSklad; JenSkladem jen produkty se stavem nad nulou, IDDodavatel (je-li kladne) jen jeho
    ''' produkty; IDVybrany je predem oznacen. Vraci ID vybraneho produktu, -1 = nevybrano.
    ''' </summary>
    Public Shared Function List_Produkty(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal JenSkladem As Boolean, ByVal IDVybrany As Integer, ByVal IDDodavatel As Integer) As Integer
        Dim Seznam As New DataTable
        ' The warehouse condition sits in the LEFT JOIN, so products without a card in that
        ' warehouse still appear with quantity 0. With @Jen=1 they drop out because 0 is not above
        ' 0, and a @Dodavatel below 1 turns the supplier filter off.
        Using ad As New SqlDataAdapter("SELECT P.ID, isnull(P.Kod_Zbozi,'') + ' (' + CAST(isnull(K.MJ_FIFO,0) AS nvarchar(30)) + ')' as Produkt FROM SKLAD_Produkty P " &
                                       "LEFT JOIN SKLAD_Karty K ON K.ID_Produkt=P.ID AND K.ID_Sklad=@Sklad " &
                                       "WHERE P.ID_Parent=@Skupina AND (@Jen=0 OR isnull(K.MJ_FIFO,0) > 0) AND (@Dodavatel<1 OR P.ID_Dodavatel=@Dodavatel) ORDER BY P.Kod_Zbozi", Database.Connection)
            ad.SelectCommand.Parameters.AddWithValue("@Skupina", IDSkupina)
            ad.SelectCommand.Parameters.AddWithValue("@Sklad", IDSklad)
            ad.SelectCommand.Parameters.AddWithValue("@Jen", If(JenSkladem, 1, 0))
            ad.SelectCommand.Parameters.AddWithValue("@Dodavatel", IDDodavatel)
            ad.Fill(Seznam)
            Database.Close(ad.SelectCommand)
        End Using
        Using f As New Form With {.Text = Ixleza.Controls.TSaver.TranslateObject("Produkty skupiny"), .Width = 360, .Height = 400, .StartPosition = FormStartPosition.CenterParent}
            Dim lst As New ListBox With {.Name = "lstProdukty", .Dock = DockStyle.Fill, .DataSource = Seznam, .DisplayMember = "Produkt", .ValueMember = "ID"}
            Dim ok As New Button With {.Name = "btnOK", .Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            f.Controls.Add(lst)
            f.Controls.Add(ok)
            f.AcceptButton = ok
            ' Preselection runs in Shown, after the form and its list have been created and
            ' displayed. An IDVybrany of 0 or less leaves the default selection.
            AddHandler f.Shown, Sub() If IDVybrany > 0 Then lst.SelectedValue = IDVybrany
            ' Closing the window, or confirming with no selected row, returns -1.
            If f.ShowDialog() <> DialogResult.OK OrElse lst.SelectedValue Is Nothing Then Return -1
            Return CInt(lst.SelectedValue)
        End Using
    End Function

End Class
End Namespace
