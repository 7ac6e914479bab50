' A user control that lists the items of one promotion in an Infragistics grid. The caller passes
' a promotion ID to the public Nacist. It stores the ID in a field and calls the private Nacist,
' which builds the query, loads the grid and autosizes the columns. Loading raises the grid's
' InitializeLayout event, which hides, captions, aligns, formats and sizes the columns by the
' names the query returns. The grid's InitializeRow event writes a per-row summary text chosen by
' the item's type.
Imports Ixleza.Controls
Imports Core.NETCore.Requests
Imports Core.NETCore.Database
Imports Core.NETCore.Localization
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.UI


Public Class ctlAkceInfoPolozky

    ''' <summary>
    ''' Promotion ID read by the parameterless Nacist. It stays -1 until the public Nacist stores
    ''' the caller's value.
    ''' </summary>
    Private iIDAkce As Integer = -1

    Public Sub New()

        InitializeComponent()


    End Sub

    ''' <summary>
    ''' Entry point for callers. It stores the ID first and then reloads, so calling it again with
    ''' another ID reloads the grid for that promotion.
    ''' </summary>
    Public Sub Nacist(IDAkce As Integer)

        iIDAkce = IDAkce
        Nacist()
    End Sub


    Private Sub Nacist()
        Try

            Dim sSQL As String

            ' The inner join keeps only items whose product is a level-1 row of SKLAD_Produkty.
            ' The left join keeps items that have no name row, and isnull turns the missing part
            ' into an empty string. The currency abbreviation is inserted as a constant Mena
            ' column, so every row shows the same currency. ID, Sleva and ID_Typ must stay the
            ' first three columns because the layout handler hides columns by index.
            sSQL = "SELECT " _
                 & "     SKLAD_Produkty_Akce_Polozky.ID,             " _
                 & "           SKLAD_Produkty_Akce_Polozky.Sleva, " _
                 & "           SKLAD_Produkty_Akce_Polozky.ID_Typ, " _
                 & "           Skupiny.Kod_Zbozi, " _
                 & "           Skupiny.TecDoc_BrandName as Znacka , " _
                 & "           isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'') as Nazev , " _
                 & "           SKLAD_Produkty_Akce_Polozky.Cena, " _
                 & "           '" & Core.NETCore.WorldRegions.Currency.Currency.Zkratka & "' as Mena, " _
                 & "           SKLAD_Produkty_Akce_Polozky.Poznamka " _
                 & " FROM " _
                 & "      SKLAD_Produkty_Akce_Polozky with (nolock) " _
                 & "           INNER JOIN " _
                 & "           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON SKLAD_Produkty_Akce_Polozky.ID_Produkt=Skupiny.ID " _
                 & "           LEFT JOIN " _
                 & "           SKLAD_CIS_Nazvy ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID" _
                 & " WHERE " _
                 & "     ID_Akce=" & iIDAkce

            'Nacteni dat
            Me.Grd.LoadData(sSQL, True)
            ' Autosizes the columns after the data is loaded, so the sizing uses the loaded rows.
            Me.Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub



    ''' <summary>
    ''' Every column name used here must match an alias in the query. A missing name throws, and the
    ''' rest of the settings are skipped.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns


            'Skry nepotrebny sloupce
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            ' Hiding by index 0 to 2 depends on the column order in the SELECT.
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True

            'Preklady sloupcu gridu
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.GetString("Kód výrobku")
            Grd.DisplayLayout.Bands(0).Columns("Znacka").Header.Caption = Translator.GetString("Značka")
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = Translator.GetString("Název")
            Grd.DisplayLayout.Bands(0).Columns("Cena").Header.Caption = Translator.GetString("Cena")
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.GetString("Měna")
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.Caption = Translator.GetString("Poznámka")


            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            Grd.DisplayLayout.Bands(0).Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            'Formatovani bunek grudu
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Znacka").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Format = ""
            ' Only Cena has a numeric format, with two decimal places. It is right-aligned below,
            ' while the text columns are left-aligned.
            Grd.DisplayLayout.Bands(0).Columns("Cena").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Mena").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Format = ""


            'Sirky sloupcu gridu
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Width = 150
            Grd.DisplayLayout.Bands(0).Columns("Znacka").Width = 110
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Width = 250
            Grd.DisplayLayout.Bands(0).Columns("Cena").Width = 80
            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Width = 200


            'Bold text v bunkach
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).Columns("Cena").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch
            ' Layout errors are shown to the user as a translated message box instead of stopping
            ' the load.
            MsgboxTranslated(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Runs for each row and builds the Akce text from Typ and, depending on ID_Typ, either Cena or
    ''' Sleva.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            Dim iTyp As Double

            ' Concatenating with an empty string turns a null value into text, and Val of an empty
            ' string gives 0. So a row with no type takes the price branch.
            iTyp = Val(e.Row.Cells("ID_Typ").Value & "")

            ' Type 0 shows the price with two decimals, left-padded with spaces to at least 10
            ' characters so the amounts line up.
            If iTyp = 0 Then
                'Cena
                e.Row.Cells("Akce").Value = e.Row.Cells("Typ").Value & " : " & Format(cSysnum(e.Row.Cells("Cena").Value & ""), "# ### ##0.00").PadLeft(10, " "c) & " CZK"
            ElseIf iTyp = 1 Then
                ' Types 1 and 2 show Sleva as a percentage with two decimals. For example, 15
                ' becomes 15.00 followed by a percent sign. Any other type leaves Akce unchanged.
                e.Row.Cells("Akce").Value = e.Row.Cells("Typ").Value & "   (" & Format(cSysnum(e.Row.Cells("Sleva").Value & ""), "#0.00") & " %)"
            ElseIf iTyp = 2 Then
                'Sleva Procenta
                e.Row.Cells("Akce").Value = e.Row.Cells("Typ").Value & "   (" & Format(cSysnum(e.Row.Cells("Sleva").Value & ""), "#0.00") & " %)"
            End If

        Catch ex As Exception
            ' Row errors are only written to the trace output, and the row is still displayed.
            System.Diagnostics.Trace.WriteLine(ex.ToString())
        End Try
    End Sub
End Class
