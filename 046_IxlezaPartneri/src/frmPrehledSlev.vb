' Shows the discounts stored for one contact at that contact's price level, with the price level's
' name in a label. The constructor stores the contact ID and calls Nacist. Nacist runs a single
' UNION query over SYSTEM_Kontakty_Slevy and binds the result to Grd. Binding raises
' Grd_InitializeLayout, which captions, orders and formats the columns by the aliases the query
' produces. The end of loading, and each key press or mouse release on the grid, call
' Set_Tlacitka; BtnStorno closes the form.
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Public Class frmPrehledSlev

    ''' <summary>
    ''' Contact whose discounts are listed; the -1 default is replaced in the constructor before
    ''' Nacist reads it.
    ''' </summary>
    Dim iIDKontakt As Integer = -1
    ''' <summary>
    ''' InitializeComponent has to run first because Nacist writes to lblCenovaHladina and Grd, and
    ''' iIDKontakt has to be set before Nacist builds its SQL from it.
    ''' </summary>
    Sub New(ByVal IDKontakt As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        iIDKontakt = IDKontakt
        Nacist()
    End Sub
    Private Sub Nacist()
        Try
            ' Looks up the contact's price level and shows its name; the same level is fetched
            ' again for each query branch below.
            lblCenovaHladina.Text = Core.NETCore.PriceLevels.PriceLevel.Name(Core.NETCore.Partneri.Partner.CenovaHladina(iIDKontakt))

            ' Eight SELECTs are joined with UNION, and each returns ID, Typ, NazevSkupiny,
            ' NezevDodavatele and Rabat_Procenta. ID_Skupina_Typ picks the kind: -1 means the
            ' whole stock structure, 1 a product group (level 1), 2 a subgroup (level 2) and 3 a
            ' sortiment. For each kind, one branch takes rows with ID_Dodavatel=-1 and labels them
            ' '<Všichni dodavatelé>', and another inner-joins the supplier view. Group -1 maps to
            ' '<nezařazeno>'. Example: Typ 2, ID_Dodavatel -1 and ID_Skupina -1 shows as
            ' 'Produktová podskupina', '<nezařazeno>', '<Všichni dodavatelé>'. Inner joins drop
            ' rows whose supplier or group ID has no match.
            Dim strSQL As String = "SELECT        Slevy_Zakladni.ID , " & _
                              "              '<Celá struktura skladu>' as Typ, " & _
                               "              '<Všechny skupiny>' as NazevSkupiny , " & _
                                   "              '<Všichni dodavatelé>' as NezevDodavatele , " & _
                                    "              Rabat_Procenta " & _
                                " FROM          (SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock)" & _
                                    " WHERE ID_Dodavatel=-1 AND ID_Skupina_Typ=" & -1 & _
                                       " AND ID_Zakaznik=" & iIDKontakt & _
                                       " AND ID_Hladina=" & Core.NETCore.Partneri.Partner.CenovaHladina(iIDKontakt) & _
                                   ") Slevy_Zakladni" & _
                          " UNION" & _
                             " SELECT        Slevy_Zakladni.ID , " & _
                              "              '<Celá struktura skladu>' as Typ, " & _
                               "              '<Všechny skupiny>' as NazevSkupiny , " & _
                                   "              Dodavatele.Dodavatel_Zkratka + ' - ' + Dodavatele.Nazev as NezevDodavatele , " & _
                                    "              Rabat_Procenta " & _
                                " FROM          (SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock)" & _
                                    " WHERE   ID_Skupina_Typ=" & -1 & _
                                       " AND ID_Zakaznik=" & iIDKontakt & _
                                       " AND ID_Hladina=" & Core.NETCore.Partneri.Partner.CenovaHladina(iIDKontakt) & _
                                   ") Slevy_Zakladni" & _
                                  " JOIN " & _
                                  " (SELECT ID, Nazev, Dodavatel_Zkratka FROM v_KONTAKTY_Nazev with (nolock)) Dodavatele" & _
                                  " ON Slevy_Zakladni.ID_Dodavatel=Dodavatele.ID" & _
                          "  " & _
                          " UNION" & _
                          " " & _
                          " " & _
                          "  SELECT        Slevy_Zakladni.ID , " & _
                          "              'Produktová skupina' as Typ, " & _
                          "              ProdSkupiny.Nazev as NazevSkupiny , " & _
                          "              Dodavatele.Dodavatel_Zkratka + ' - ' + Dodavatele.Nazev as NezevDodavatele , " & _
                          "              Rabat_Procenta " & _
                          " FROM          (SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock)" & _
                          " WHERE  ID_Skupina_Typ=" & 1 & _
                          "       AND ID_Zakaznik=" & iIDKontakt & _
                          "       AND ID_Hladina=" & Core.NETCore.Partneri.Partner.CenovaHladina(iIDKontakt) & _
                          "   ) Slevy_Zakladni" & _
                          "  JOIN " & _
                          "  (SELECT ID, Nazev, Dodavatel_Zkratka FROM v_KONTAKTY_Nazev with (nolock)) Dodavatele" & _
                          "  ON Slevy_Zakladni.ID_Dodavatel=Dodavatele.ID" & _
                          "   JOIN " & _
                          "  (SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1) ProdSkupiny" & _
                          "      ON Slevy_Zakladni.ID_Skupina=ProdSkupiny.ID" & _
                          " UNION " & _
                          " SELECT        Slevy_Zakladni.ID , " & _
                          "              'Produktová podskupina' as Typ, " & _
                          "              ProdPodSkupiny.Nazev as NazevSkupiny , " & _
                          "              Dodavatele.Dodavatel_Zkratka + ' - ' + Dodavatele.Nazev as NezevDodavatele , " & _
                          "              Rabat_Procenta " & _
                          " FROM          (SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock)" & _
                          " WHERE  ID_Skupina_Typ=" & 2 & _
                          "       AND ID_Zakaznik=" & iIDKontakt & _
                          "       AND ID_Hladina=" & Core.NETCore.Partneri.Partner.CenovaHladina(iIDKontakt) & _
                          "   ) Slevy_Zakladni" & _
                          "  JOIN " & _
                          "  (SELECT ID, Nazev, Dodavatel_Zkratka FROM v_KONTAKTY_Nazev with (nolock)) Dodavatele" & _
                          "  ON Slevy_Zakladni.ID_Dodavatel=Dodavatele.ID" & _
                          "   JOIN " & _
                          "  (SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2) ProdPodSkupiny" & _
                          "      ON Slevy_Zakladni.ID_Skupina=ProdPodSkupiny.ID" & _
                          " UNION" & _
                          " SELECT        Slevy_Zakladni.ID , " & _
                          "              'Sortiment' as Typ, " & _
                          "              Sortimenty.Nazev as NazevSkupiny , " & _
                          "              Dodavatele.Dodavatel_Zkratka + ' - ' + Dodavatele.Nazev as NezevDodavatele , " & _
                          "              Rabat_Procenta " & _
                          " FROM          (SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock)" & _
                          " WHERE  ID_Skupina_Typ=" & 3 & _
                          "       AND ID_Zakaznik=" & iIDKontakt & _
                          "       AND ID_Hladina=" & Core.NETCore.Partneri.Partner.CenovaHladina(iIDKontakt) & _
                          "   ) Slevy_Zakladni" & _
                          "  JOIN " & _
                          "  (SELECT ID, Nazev, Dodavatel_Zkratka FROM v_KONTAKTY_Nazev with (nolock)) Dodavatele" & _
                          "  ON Slevy_Zakladni.ID_Dodavatel=Dodavatele.ID" & _
                          "   JOIN " & _
                          "  (SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_Sortimenty ) Sortimenty" & _
                          "      ON Slevy_Zakladni.ID_Skupina=Sortimenty.ID" & _
                          "   " & _
                          " UNION" & _
                          "  " & _
                          "  SELECT        Slevy_Zakladni.ID , " & _
                          "              'Produktová skupina' as Typ, " & _
                          "              ProdSkupiny.Nazev as NazevSkupiny , " & _
                           "              '<Všichni dodavatelé>' as NezevDodavatele , " & _
                          "              Rabat_Procenta " & _
                          " FROM          (SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock)" & _
                          " WHERE ID_Dodavatel=-1 AND  ID_Skupina_Typ=" & 1 & _
                          "       AND ID_Zakaznik=" & iIDKontakt & _
                          "       AND ID_Hladina=" & Core.NETCore.Partneri.Partner.CenovaHladina(iIDKontakt) & _
                          "   ) Slevy_Zakladni" & _
                          "   JOIN " & _
                          "  (SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1) ProdSkupiny" & _
                          "      ON Slevy_Zakladni.ID_Skupina=ProdSkupiny.ID" & _
                          " UNION" & _
                             " SELECT        Slevy_Zakladni.ID , " & _
                          "              'Produktová podskupina' as Typ, " & _
                          "              ProdPodSkupiny.Nazev as NazevSkupiny , " & _
                          "              '<Všichni dodavatelé>' as NezevDodavatele , " & _
                          "              Rabat_Procenta " & _
                          " FROM          (SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock)" & _
                          " WHERE ID_Dodavatel=-1 AND  ID_Skupina_Typ=" & 2 & _
                          "       AND ID_Zakaznik=" & iIDKontakt & _
                          "       AND ID_Hladina=" & Core.NETCore.Partneri.Partner.CenovaHladina(iIDKontakt) & _
                          "   ) Slevy_Zakladni" & _
                          "   JOIN " & _
                          "  (SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2) ProdPodSkupiny" & _
                          "      ON Slevy_Zakladni.ID_Skupina=ProdPodSkupiny.ID" & _
                          " UNION" & _
                             " SELECT        Slevy_Zakladni.ID , " & _
                          "              'Sortiment' as Typ, " & _
                          "              Sortimenty.Nazev as NazevSkupiny , " & _
                          "              '<Všichni dodavatelé>' as NezevDodavatele , " & _
                          "              Rabat_Procenta " & _
                          " FROM          (SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock)" & _
                          " WHERE ID_Dodavatel=-1 AND  ID_Skupina_Typ=" & 3 & _
                          "       AND ID_Zakaznik=" & iIDKontakt & _
                          "       AND ID_Hladina=" & Core.NETCore.Partneri.Partner.CenovaHladina(iIDKontakt) & _
                          "   ) Slevy_Zakladni" & _
                          "   JOIN " & _
                          "  (SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_Sortimenty ) Sortimenty" & _
                          "      ON Slevy_Zakladni.ID_Skupina=Sortimenty.ID" & _
                          "  "

            ' The contact ID and price level are concatenated into the text, so the command
            ' carries no parameters.
            Dim cmd As New SqlClient.SqlCommand(strSQL, Connection)

            Dim dt As New DataTable
            Try
                ' Load reads every row before binding. Setting DataSource raises
                ' Grd_InitializeLayout, so the column names it uses must stay equal to the query
                ' aliases.
                dt.Load(cmd.ExecuteReader)
                Grd.DataSource = dt
            Finally
                ' Runs even when the reader or Load throws, so the command is closed on both
                ' paths.
                Core.NETCore.Database.Close(cmd)
            End Try

            ' Set after binding so that band 0 already exists; users can then filter the rows by
            ' column values.
            Grd.DisplayLayout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            ' Same hook that the grid's key and mouse handlers call, run once the rows are in
            ' place.
            Set_Tlacitka()
        Catch ex As Exception
            ' Any failure in the lookup, query or binding ends here and skips the remaining steps,
            ' so the grid keeps whatever it showed before.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' A click on any cell selects the whole row, and the next line allows only one selected
        ' row at a time.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        ' Columns are stretched or shrunk to fill the grid's width, so widths set below act inside
        ' that fit.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).ColHeadersVisible = True

        ' Column 0 is the ID from the first position of every SELECT; it is kept in the data but
        ' not shown.
        e.Layout.Bands(0).Columns(0).Hidden = True

        ' Captions come from the translator by numeric key, so they follow the user's language and
        ' not the query aliases.
        e.Layout.Bands(0).Columns("Typ").Header.Caption = Core.Translator.LocalizedString(709)
        e.Layout.Bands(0).Columns("NazevSkupiny").Header.Caption = Core.Translator.LocalizedString(710)
        e.Layout.Bands(0).Columns("NezevDodavatele").Header.Caption = Core.Translator.LocalizedString(711)
        ' The percent sign is added to the caption rather than to each cell, because the cells
        ' hold plain numbers.
        e.Layout.Bands(0).Columns("Rabat_Procenta").Header.Caption = Core.Translator.LocalizedString(712) & " %"


        ' Puts the supplier column at visible position 1, right after the hidden ID, so it shows
        ' before Typ and the group name.
        e.Layout.Bands(0).Columns("NezevDodavatele").Header.VisiblePosition = 1


        e.Layout.Bands(0).Columns("Rabat_Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Always shows two decimals, e.g. 5 shows as 5.00 and 12.5 as 12.50.
        e.Layout.Bands(0).Columns("Rabat_Procenta").Format = "#0.00"

        e.Layout.Bands(0).Columns("Rabat_Procenta").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Rabat_Procenta").CellAppearance.FontData.Name = "Tahoma"
        e.Layout.Bands(0).Columns("Rabat_Procenta").Width = 40
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Set_Tlacitka()

    End Sub
    ''' <summary>
    ''' Re-runs Set_Tlacitka after each key press in the grid, the same call Nacist makes after
    ''' loading.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Re-runs Set_Tlacitka after each mouse release over the grid, so a click that changes the
    ''' selected row triggers it too.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Closes the form without returning any selection.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

End Class
