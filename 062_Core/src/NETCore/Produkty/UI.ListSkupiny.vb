' Turns the search text into a LIKE pattern, queries std_Produkty rows whose ID is a top-level
' SKLAD_Produkty row, and reduces the result to one group ID. No rows give -2, and a single row is
' returned without any dialog. Several rows open a modal list from which the user picks one, with
' -1 when nothing is chosen.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class UI

    ''' <summary>
    ''' Hledani skupiny produktu (radek SKLAD_Produkty bez nadrizene skupiny) podle textu: HledatJak
    ''' urcuje shodu (zacina, konci, obsahuje, presne), HledatKde pole (1 cislo skupiny, 2 nazev,
    ''' 3 znacka, jinak kterekoli z nich). Jedina nalezena skupina se vraci hned, vic jich nabidne
    ''' k vyberu. Vraci ID skupiny, -2 = nic nenalezeno, -1 = nevybrano.
    ''' </summary>
    Public Shared Function List_Skupiny(ByVal HledanyText As String, ByVal HledatJak As Core.Enums.MetodaHledani, ByVal HledatKde As Integer, ByVal Modalni As Boolean, ByVal Archivovane As Boolean, ByVal IDSklad As Integer, ByVal ZobrazitStav As Boolean) As Integer
        ' For text AB: Zacina gives AB%, Konci gives %AB, Presne gives AB, and any other method
        ' gives %AB%; a percent sign or underscore inside the text still acts as a LIKE wildcard.
        Dim Vzor As String
        Select Case HledatJak
            Case Core.Enums.MetodaHledani.Zacina : Vzor = HledanyText & "%"
            Case Core.Enums.MetodaHledani.Konci : Vzor = "%" & HledanyText
            Case Core.Enums.MetodaHledani.Presne : Vzor = HledanyText
            Case Else : Vzor = "%" & HledanyText & "%"
        End Select
        Dim Seznam As New DataTable
        ' @Kde 1, 2 or 3 enables only its own column; any other value, such as 0, makes each NOT
        ' IN test true, so a match in any of the three columns qualifies. A null Kod_Zbozi or name
        ' shows as empty inside Skupina.
        Using ad As New SqlDataAdapter("SELECT ID, isnull(Kod_Zbozi,'') + ' ' + isnull(Nazev_Polozky,'') AS Skupina FROM std_Produkty " &
                                       "WHERE ID IN (SELECT ID FROM SKLAD_Produkty WHERE isnull(ID_Parent,-1)<1) AND (" &
                                       "((@Kde=1 OR @Kde NOT IN (2,3)) AND Kod_Zbozi LIKE @Vzor) OR ((@Kde=2 OR @Kde NOT IN (1,3)) AND Nazev_Polozky LIKE @Vzor) OR " &
                                       "((@Kde=3 OR @Kde NOT IN (1,2)) AND TecDoc_BrandName LIKE @Vzor)) ORDER BY Kod_Zbozi", Database.Connection)
            ad.SelectCommand.Parameters.AddWithValue("@Vzor", Vzor)
            ad.SelectCommand.Parameters.AddWithValue("@Kde", HledatKde)
            ad.Fill(Seznam)
            Database.Close(ad.SelectCommand)
        End Using
        If Seznam.Rows.Count = 0 Then Return -2
        If Seznam.Rows.Count = 1 Then Return CInt(Seznam.Rows(0)("ID"))
        Using f As New Form With {.Text = Ixleza.Controls.TSaver.TranslateObject("Skupiny produktů"), .Width = 360, .Height = 400, .StartPosition = FormStartPosition.CenterParent}
            Dim lst As New ListBox With {.Name = "lstSkupiny", .Dock = DockStyle.Fill, .DataSource = Seznam, .DisplayMember = "Skupina", .ValueMember = "ID"}
            Dim ok As New Button With {.Name = "btnOK", .Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            f.Controls.Add(lst)
            f.Controls.Add(ok)
            f.AcceptButton = ok
            ' Closing the window without OK, or having no selected row, yields -1; otherwise
            ' SelectedValue holds the group ID because ValueMember is ID.
            If f.ShowDialog() <> DialogResult.OK OrElse lst.SelectedValue Is Nothing Then Return -1
            Return CInt(lst.SelectedValue)
        End Using
    End Function

End Class
End Namespace
