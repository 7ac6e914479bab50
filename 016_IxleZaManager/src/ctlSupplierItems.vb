' Shows the supplier cross-reference rows for one product group, with supplier stock and purchase
' price, in an Infragistics grid, and lets the user copy a row's order code to the clipboard. The
' public Init stores the group ID in a field and calls the private Init, which runs one
' parameterized query and binds the resulting table to Grd. The grid's InitializeLayout handler
' then styles the columns by the query's aliases, so the SQL and the layout must keep the same
' column names. The grid stays empty until the public Init is called.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports Core
Imports Core.Shared

Public Class ctlSupplierItems

    Dim iIDSkupina As Integer = -1

    ''' <summary>
    ''' Stores the ID before loading, so the private Init queries the new group. Calling it again
    ''' reloads the grid from a fresh DataSet.
    ''' </summary>
    Public Overloads Sub Init(ByVal IDSkupina As Integer)

        iIDSkupina = IDSkupina
        Init()

    End Sub

    Private Overloads Sub Init()


        Try

            ' The stock and price joins always match on the order code and the supplier. They
            ' compare Znacka only when the supplier's Dodavatel_PouzivatVyrobce is 1, and Prefix
            ' only when Dodavatel_PouzivatPrefix is 1; otherwise both sides become '' and always
            ' match. For example, with the brand flag 0, a cross row with Znacka 'A' matches stock
            ' rows of any brand for that code. ZustatekDod sums stock per code, brand, partner and
            ' prefix and keeps the earliest update date. Skladem is null unless that sum is above
            ' 0. Mena appears only when a price exists.
            Dim Sql As String = "SELECT   SYSTEM_Kontakty_CROSS.ID as ID, " & _
                                "                       Produkty.ID as ID_Produkt  ,                     v_KONTAKTY_Nazev.Dodavatel_Zkratka , " & _
          "                     v_KONTAKTY_Nazev.Nazev as Dodavatel, " & _
          "                     '' as CopyButton, " & _
                                "                    SYSTEM_Kontakty_CROSS.Cizi_Kod , " & _
                                "                    SYSTEM_Kontakty_CROSS.Znacka , " & _
                                "                    SYSTEM_Kontakty_CROSS.Cizi_Nazev , " & _
                                "                    CASE WHEN isnull(ZustatekDod.SklademDod,0.00) > 0 THEN isnull(ZustatekDod.SklademDod,0.00) ELSE null END AS Skladem, " & _
                                "  					ZustatekDod.Datum as DatumStavy, " & _
                                "                    SYSTEM_Kontakty_Cenik.Cena, " & _
                                "                    CASE WHEN SYSTEM_Kontakty_Cenik.Cena is not null THEN a_Ciselnik.Val_2 ELSE null END as Mena , " & _
                                "                    SYSTEM_Kontakty_Cenik.Datum_Akt  " & _
                                "FROM				SYSTEM_Kontakty_Cross with (nolock) " & _
                                "					                    " & _
                                "                   LEFT JOIN v_KONTAKTY_Nazev ON SYSTEM_Kontakty_Cross.ID_Kontakt=v_KONTAKTY_Nazev.ID " & _
                                "                   LEFT JOIN SYSTEM_Kontakty Dodavatel ON Dodavatel.ID=v_KONTAKTY_Nazev.ID " & _
                                "                    LEFT JOIN a_Ciselnik ON Dodavatel.ID_MenaCenik=a_Ciselnik.ID " & _
                                "                    LEFT JOIN SKLAD_Produkty Produkty ON Produkty.ID_Parent=@IDSkupina AND Produkty.ID_Dodavatel=SYSTEM_Kontakty_Cross.ID_Kontakt " & _
          "					                    " & _
                                "                   LEFT JOIN " & _
          "                   (SELECT min(DatumAktualizace) as Datum, sum(isnull(MJ_Skladem,0.00)) as SklademDod, Kod_Zbozi, Znacka, ID_Partner, Prefix " & _
          " FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) " & _
          " GROUP BY Kod_Zbozi, Znacka, ID_Partner, Prefix ) ZustatekDod " & _
                                "                   ON	  isnull(SYSTEM_Kontakty_CROSS.Cizi_Kod,'')=ZustatekDod.Kod_Zbozi  AND " & _
                                "                         CASE WHEN isnull(Dodavatel.Dodavatel_PouzivatVyrobce,0)=1 THEN isnull(SYSTEM_Kontakty_CROSS.Znacka,'') ELSE '' END = CASE WHEN isnull(Dodavatel.Dodavatel_PouzivatVyrobce,0)=1 THEN isnull(ZustatekDod.Znacka,'') ELSE '' END  AND " & _
                                "                         CASE WHEN isnull(Dodavatel.Dodavatel_PouzivatPrefix,0)=1 THEN isnull(SYSTEM_Kontakty_CROSS.Prefix,'') ELSE '' END = CASE WHEN isnull(Dodavatel.Dodavatel_PouzivatPrefix,0)=1 THEN isnull(ZustatekDod.Prefix,'') ELSE '' END  AND " & _
                                "                         SYSTEM_Kontakty_CROSS.ID_Kontakt=ZustatekDod.ID_Partner  " & _
          " " & _
                                "                   LEFT JOIN " & _
                                "                   SYSTEM_Kontakty_Cenik with (nolock) " & _
                                "                   ON	  isnull(SYSTEM_Kontakty_CROSS.Cizi_Kod,'')=SYSTEM_Kontakty_Cenik.Cizi_Kod  AND " & _
                                "                         CASE WHEN isnull(Dodavatel.Dodavatel_PouzivatVyrobce,0)=1 THEN isnull(SYSTEM_Kontakty_CROSS.Znacka,'') ELSE '' END = CASE WHEN isnull(Dodavatel.Dodavatel_PouzivatVyrobce,0)=1 THEN isnull(SYSTEM_Kontakty_Cenik.Znacka,'') ELSE '' END  AND " & _
                                "                         CASE WHEN isnull(Dodavatel.Dodavatel_PouzivatPrefix,0)=1 THEN isnull(SYSTEM_Kontakty_CROSS.Prefix,'') ELSE '' END = CASE WHEN isnull(Dodavatel.Dodavatel_PouzivatPrefix,0)=1 THEN isnull(SYSTEM_Kontakty_Cenik.Prefix,'') ELSE '' END  AND " & _
                                "                         SYSTEM_Kontakty_CROSS.ID_Kontakt=SYSTEM_Kontakty_Cenik.ID_Kontakt  " & _
                                "  " & _
                                "					WHERE				SYSTEM_Kontakty_Cross.ID_Produkt =@IDSkupina"

            ' A LEFT JOIN on SKLAD_Produkty by parent group and supplier can repeat a cross row
            ' once per matching product.
            Dim da As System.Data.SqlClient.SqlDataAdapter
            Dim ds As New DataSet

            ' The group ID is bound as a named parameter instead of being concatenated into the
            ' SQL text.
            da = New SqlClient.SqlDataAdapter(Sql, NETCore.Database.Connection)
            da.SelectCommand.Parameters.AddWithValue("@IDSkupina", iIDSkupina)
            ' The DataSet is new, so Tables(0) below is the "Tbl" table filled here.
            da.Fill(ds, "Tbl")
            ' Binding raises InitializeLayout, which looks up columns by the aliases from the
            ' query.
            Grd.DataSource = ds.Tables(0)
            ' Set after binding, so only the price-list date column rejects edits in the grid.
            ds.Tables(0).Columns("Datum_Akt").ReadOnly = True
            ' Releases the adapter through the shared database helper once the table is loaded.
            NETCore.Database.Close(da)

        Catch ex As Exception

            ' Query or binding errors go to the shared handler with this method's identity. The
            ' grid keeps whatever source it had before.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' Column widths are resized to fill the grid width, so the widths set below are adjusted
        ' rather than exact.
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)

            ' Hidden by position: 0 and 1 are ID and ID_Produkt in the SELECT order, so reordering
            ' the query changes which columns are hidden.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True

            ' vbNewLine splits each caption into a two-line header.
            .Columns("Dodavatel_Zkratka").Header.Caption = "Zkratka" & vbNewLine & "dod."
            .Columns("Dodavatel").Header.Caption = "Dodavatel"
            .Columns("Cizi_Kod").Header.Caption = "Objednací" & vbNewLine & "číslo"
            .Columns("Znacka").Header.Caption = "Výrobce" & vbNewLine & "(obj. čísla)"
            .Columns("Cizi_Nazev").Header.Caption = "Název" & vbNewLine & "(obj. čísla)"
            .Columns("CopyButton").Header.Caption = ""
            .Columns("Skladem").Header.Caption = "Skladem" & vbNewLine & "(dodavatel)"
            .Columns("DatumStavy").Header.Caption = "Datum" & vbNewLine & "(sklady)"
            .Columns("Cena").Header.Caption = "Nákupní" & vbNewLine & "cena"
            .Columns("Mena").Header.Caption = "Měna" & vbNewLine & "ceníku"
            .Columns("Datum_Akt").Header.Caption = "Datum" & vbNewLine & "(ceník)"

            .Columns("Dodavatel_Zkratka").CellAppearance.TextHAlign = HAlign.Left
            .Columns("Dodavatel").CellAppearance.TextHAlign = HAlign.Left
            .Columns("Cizi_Kod").CellAppearance.TextHAlign = HAlign.Left
            .Columns("Znacka").CellAppearance.TextHAlign = HAlign.Left
            .Columns("Cizi_Nazev").CellAppearance.TextHAlign = HAlign.Left
            .Columns("CopyButton").CellAppearance.TextHAlign = HAlign.Center
            .Columns("Skladem").CellAppearance.TextHAlign = HAlign.Right
            .Columns("DatumStavy").CellAppearance.TextHAlign = HAlign.Left
            .Columns("Cena").CellAppearance.TextHAlign = HAlign.Right
            .Columns("Mena").CellAppearance.TextHAlign = HAlign.Left
            .Columns("Datum_Akt").CellAppearance.TextHAlign = HAlign.Left


            ' An empty Format leaves the text columns as they are. Skladem shows two decimals,
            ' Cena groups thousands with spaces, and both date columns show day.month.year
            ' hour:minute.
            .Columns("Dodavatel_Zkratka").Format = ""
            .Columns("Dodavatel").Format = ""
            .Columns("Cizi_Kod").Format = ""
            .Columns("Znacka").Format = ""
            .Columns("Cizi_Nazev").Format = ""
            .Columns("CopyButton").Format = ""
            .Columns("Skladem").Format = "#0.00"
            .Columns("DatumStavy").Format = "dd.MM.yyyy HH:mm"
            .Columns("Cena").Format = "# ### ##0.00"
            .Columns("Mena").Format = ""
            .Columns("Datum_Akt").Format = "dd.MM.yyyy HH:mm"


            .Columns("Dodavatel_Zkratka").Width = 55
            .Columns("Dodavatel").Width = 180
            .Columns("Cizi_Kod").Width = 100
            .Columns("Znacka").Width = 100
            .Columns("Cizi_Nazev").Width = 180
            .Columns("Skladem").Width = 100
            .Columns("DatumStavy").Width = 100
            .Columns("Cena").Width = 100
            .Columns("Mena").Width = 50
            .Columns("Datum_Akt").Width = 100


            ' The order code is bold because it is the value the copy button puts on the
            ' clipboard.
            .Columns("Cizi_Kod").CellAppearance.FontData.Bold = DefaultableBoolean.True

            .Columns("CopyButton").AllowRowFiltering = DefaultableBoolean.Default
            ' Fixed width with auto-size off keeps autofit from stretching the button column.
            .Columns("CopyButton").Width = 25
            .Columns("CopyButton").LockedWidth = True
            .Columns("CopyButton").AutoSizeMode = ColumnAutoSizeMode.None
            ' The query fills this column with an empty string, so the button shows only the copy
            ' image, displayed on every row.
            .Columns("CopyButton").ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.Always
            .Columns("CopyButton").Style = ColumnStyle.Button
            .Columns("CopyButton").CellButtonAppearance.Image = My.Resources.Copy
            .Columns("CopyButton").CellButtonAppearance.ImageHAlign = HAlign.Center
            .Columns("CopyButton").CellButtonAppearance.ImageVAlign = VAlign.Middle


        End With

    End Sub

    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton

        ' ClickCellButton fires for any button cell, so only the copy column is handled.
        If (e.Cell.Column.Key = "CopyButton") Then

            Try

                ' Copies the clicked row's order code. The False argument means the data is not
                ' kept on the clipboard after the application exits. Clipboard failures go to the
                ' shared error handler.
                Clipboard.SetDataObject(e.Cell.Row.Cells("Cizi_Kod").Value, False)

            Catch ex As Exception
                NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

            End Try

        End If

    End Sub


End Class
