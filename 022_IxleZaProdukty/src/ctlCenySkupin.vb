' Shows and edits the per-level selling prices of one product record identified by an integer ID,
' for a price area chosen in cboRegionlaniCenik and a currency chosen in cboMena. Nacist must run
' first: it fills the area list, reads the discount mode and two flags from SKLAD_Produkty, then
' calls NacistPolozky, which loads the level rows into Grd and computes their prices in memory
' from the purchase price, the end price and each level's base discount. The grid events colour
' and decorate those computed rows, and the toolbar actions open edit dialogs, delete stored
' prices or ask shared routines to propose prices, each finishing with another NacistPolozky. The
' Loaded flag stops editor change events from reloading or saving while Nacist fills the controls.
Imports Ixleza.Controls.UI
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Core
Imports Core.Setting
Imports IxleZa.Produkty.Produkty
Imports Core.NETCore.Ceny.Prodejni
Imports Core.NETCore.Ceny
Imports Core.[Shared].NETCore.Ceny.Enums

Public Class ctlCenySkupin

#Region "-- Variables --"
    ''' <summary>
    ''' Product ID passed to Nacist; every query, save and shared price routine in this class is
    ''' keyed on it, and it stays -1 until Nacist runs.
    ''' </summary>
    Dim iIDSkupina As Integer = -1
    ''' <summary>
    ''' When True, Edit and Delete return at once, Set_Tlacitka disables the edit toolbar tools and
    ''' the grid text is drawn dark gray.
    ''' </summary>
    Dim iReadOnly As Boolean = False
    ''' <summary>
    ''' Stays False while Nacist fills the controls, so the ValueChanged and CheckedChanged handlers
    ''' below ignore those programmatic changes instead of reloading the grid or writing values
    ''' back.
    ''' </summary>
    Dim Loaded As Boolean = False
    Dim Divide As Boolean = False
    Dim EventsDisabled As Boolean = False
    ''' <summary>
    ''' Discount mode that decides which SQL NacistPolozky builds, how each row's price is computed
    ''' and which share or discount columns the layout shows; Nacist replaces this default with the
    ''' value stored for the product and area.
    ''' </summary>
    Private iTypSlevy As TypSlevy = TypSlevy.WeightedMargin
    ''' <summary>
    ''' End price and purchase price cached by NacistPolozky in the selected currency; Edit reads
    ''' CenaMOC to decide whether the end price must be set before a level can be edited.
    ''' </summary>
    Dim CenaMOC As Double = 0.0
    Dim CenaNakup As Double = 0.0
#End Region

#Region "-- Constructors --"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

#Region "-- Host --"
    Public Sub Nacist(ByVal IDSkupina As Integer)
        ' Cleared first so that filling the area and currency combos and setting the check boxes
        ' below does not fire the reload and save handlers; the Finally block sets it again even
        ' when loading fails.
        Me.Loaded = False
        ' The area list must be filled before its SelectedItem is read for the discount mode here
        ' and for every query in NacistPolozky.
        NETCore.PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionlaniCenik, -1)

        iIDSkupina = IDSkupina

        ' Decides whether NacistPolozky converts the purchase price by dividing or by multiplying
        ' with the exchange rate.
        Divide = Setting.SettingForMenaKurz.RateDivide

        ' The discount mode depends on the product and on the selected area, so it is read only
        ' after the area list has a selection.
        iTypSlevy = NETCore.Ceny.Prodejni.Produktove.GetTypSlevy(iIDSkupina, -1, Me.cboRegionlaniCenik.SelectedItem.DataValue)

        'Get products IncludingVAT flag
        Dim cmd = New SqlCommand("SELECT * from SKLAD_Produkty with (nolock) where ID=@ID", NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", iIDSkupina)
        Dim tblPrices As SqlDataReader = Nothing

        Try
            tblPrices = cmd.ExecuteReader
            ' When no product row matches the ID, the check boxes and the currency list keep
            ' whatever they held before, and NacistPolozky still runs with them.
            If tblPrices.Read Then

                ' Each stored flag counts as set only when its numeric value is exactly 1;
                ' appending an empty string lets Val also accept a database null, which becomes 0
                ' and so False.
                chkGlobalniCeny.Checked = IIf(Val(tblPrices.Item("Price_UseGlobalPolicy") & "") = 1, True, False)
                chkZakazatSlevy.Checked = IIf(Val(tblPrices.Item("Price_DisableDiscount") & "") = 1, True, False)

                ' The currency list is filled while Loaded is still False, so its ValueChanged
                ' handler does not start a second reload before NacistPolozky below.
                NETCore.WorldRegions.UI.FillListOfCurrenciesPrice(Me.cboMena, -1)
            End If

            ' The reader is closed before NacistPolozky runs, since that method queries the same
            ' connection again.
            tblPrices.Close()

            NacistPolozky()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(tblPrices, cmd)
            ' Loaded becomes True whatever happened above, so from here on every edit in the
            ' combos, the check box and the reference price editors is acted on.
            Me.Loaded = True
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the current product, area and currency: it loads one row per price
    ''' level, then fills each row's price columns in memory according to iTypSlevy, and every
    ''' action in this class calls it again after changing stored data.
    ''' </summary>
    Private Sub NacistPolozky()
        Try
            Me.nmPevnyNakup_Mena.Text = NETCore.WorldRegions.Currency.Currency.Zkratka
            ' Once Loaded is True, assigning these editors fires their ValueChanged handlers,
            ' which write the loaded reference prices back through ReferencePrice1 and
            ' ReferencePrice2.
            Me.nmRC1.Value = NETCore.Ceny.Nakupni.Skupinove.ReferencePrice1(Me.iIDSkupina)
            Me.nmRC2.Value = NETCore.Ceny.Nakupni.Skupinove.ReferencePrice2(Me.iIDSkupina)

            CtlPriceLocker1.InitControl(Me.iIDSkupina)

            ' The first reference price serves as the purchase price for all margin math below;
            ' the end price is read for the selected area and currency.
            CenaNakup = nmRC1.Value
            CenaMOC = Produktove.PultovaCena(Me.iIDSkupina, Me.cboRegionlaniCenik.SelectedItem.DataValue, Me.cboMena.SelectedItem.DataValue)

            Dim exRate As Double = 1
            Dim TableZaloha As String = ""
            Dim UsingCurrency As Boolean = False

            ' A currency value of -1 reads stored prices from SKLAD_Produkty_Ceny with a rate of
            ' 1; any other value reads SKLAD_Produkty_Ceny_Cizi filtered by that currency and
            ' takes the order exchange rate for it.
            If Me.cboMena.SelectedItem.DataValue = -1 Then
                TableZaloha = "SKLAD_Produkty_Ceny"
                UsingCurrency = False
                exRate = 1.0
            Else
                TableZaloha = "SKLAD_Produkty_Ceny_Cizi"
                UsingCurrency = True
                exRate = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.Order, Me.cboMena.SelectedItem.DataValue, -1).exRate
            End If

            ' Converts the purchase price into the selected currency, for example 250 with a rate
            ' of 25 gives 10 when Divide is False, and 6250 when Divide is True; with currency -1
            ' the rate is 1 and the price stays unchanged.
            If Me.Divide = False Then
                CenaNakup = CenaNakup / exRate
            Else
                CenaNakup = CenaNakup * exRate
            End If

            ' Rounded to two decimals so the grid and the margin percentages below work from the
            ' same converted figure.
            CenaNakup = Math.Round(CenaNakup, 2)


            Dim SqlQuery As String = ""

            ' Returns every price level ordered by ID, left-joined to the stored discount
            ' percentage, discount amount and selling price for this product, area and currency;
            ' levels with no stored row get 0 through isnull. The other price columns are literal
            ' zeros that the loop below overwrites.
            If iTypSlevy = TypSlevy.ByProduct Then
                SqlQuery = "SELECT				GLOBAL_Cenovehladiny.ID, " _
                                & " 					isnull(GLOBAL_Cenovehladiny.PriceLevelOption,0) as PriceLevelOption , " &
                                "					0 as IsDynamic, " &
                                "					'' as DynamicImg, " &
                                "					GLOBAL_Cenovehladiny.Nazev, " _
                                & " 										" & NETCore.Database.cSQLnum(exRate) & " as Kurz,   " &
                                "					0.00000 as Nakupni_Cena,   " &
                                "					0.00000 as Marze,   " &
                                "					" &
                                "					0.000 as Pultova_Cena,   " &
                                "					isnull(" & TableZaloha & ".Rabat_Procenta,0.000)  as Rabat_Procenta,  " &
                                "					isnull(" & TableZaloha & ".Rabat_Castka,0.000)	as Rabat_Castka,  " &
                                "					isnull(" & TableZaloha & ".Cena_Prodejni,0.000)	as Prodejni_Cena,  " &
                                "					'" & Replace(Me.cboMena.SelectedItem.DisplayText, "'", "''") & "' as Mena " &
                                "FROM				GLOBAL_Cenovehladiny  " &
                                "					LEFT JOIN " &
                                "					(" &
                                "					SELECT	" & IIf(UsingCurrency,
                                                                "ID_Mena,",
                                                                "") & " " &
                                        "							Rabat_Procenta, " &
                                        "							Rabat_Castka, " &
                                        "							Cena_Prodejni, " &
                                        "							ID_Hladina  " &
                                        "					FROM	" & TableZaloha & " with (nolock) " &
                                        "					WHERE	ID_Produkt=" & Me.iIDSkupina & " AND " &
                                        "							isnull(ID_Area,-1)=" & CInt(Me.cboRegionlaniCenik.SelectedItem.DataValue) & "  " &
                                        "							" & IIf(UsingCurrency, " AND ID_Mena=" & CInt(Me.cboMena.SelectedItem.DataValue), " ") & " " &
                                        "					) " & TableZaloha & " ON GLOBAL_Cenovehladiny.ID = " & TableZaloha & ".ID_Hladina " &
                                        "					" &
                                        "ORDER BY			GLOBAL_Cenovehladiny.ID "
            ElseIf iTypSlevy = TypSlevy.WeightedMargin Then
                ' Returns the level with ID 0 followed by all levels with ID above 0, ordered by
                ' ID; every price column, the two share columns included, is a literal zero, so in
                ' this mode the displayed prices come only from the loop below and not from stored
                ' values.
                SqlQuery = "          SELECT			GLOBAL_Cenovehladiny.ID, " _
                                & " 				isnull(GLOBAL_Cenovehladiny.PriceLevelOption,0) as PriceLevelOption , " &
                                "				0 as IsDynamic, " &
                                "				'' as DynamicImg, " &
                                "               GLOBAL_Cenovehladiny.Nazev,  " &
                                "               " &
                                "				" & NETCore.Database.cSQLnum(exRate) & " as Kurz,   " &
                                "               0.000 as Nakupni_Cena,   " &
                                "               0.000 as Marze,   " &
                                "               " &
                                "               0.000	as Pultova_Cena,   " &
                                "               0.000	as PodilFirma ,  " &
                                "               0.000	as PodilZakaznik,  " &
                                "               0.000	as Rabat_Castka,  " &
                                "               0.000	as Prodejni_Cena,  " &
                                "                '" & Replace(Me.cboMena.SelectedItem.DisplayText, "'", "''") & "' as Mena " &
                                "                " &
                                "FROM			GLOBAL_Cenovehladiny  " &
                                "               LEFT JOIN " &
                                "				(" &
                                "				SELECT	" & IIf(UsingCurrency, "ID_Mena,", "") & " " &
                                "						Rabat_Procenta, " &
                                "						Rabat_Castka, " &
                                "						Cena_Prodejni, " &
                                "						ID_Hladina  " &
                                "				FROM	" & TableZaloha & " with (nolock) " &
                                "				WHERE	ID_Produkt=" & Me.iIDSkupina & " AND " &
                                "						isnull(ID_Area,-1)=" & CInt(Me.cboRegionlaniCenik.SelectedItem.DataValue) & "" &
                                "						" & IIf(UsingCurrency, " AND ID_Mena=" & CInt(Me.cboMena.SelectedItem.DataValue), " ") & " " &
                                "				) " & TableZaloha & "  " &
                                "               ON GLOBAL_Cenovehladiny.ID = " & TableZaloha & ".ID_Hladina " &
                                "WHERE			GLOBAL_Cenovehladiny.ID=0        " &
                                "UNION                " &
                                "SELECT			GLOBAL_Cenovehladiny.ID,  " &
                                "				isnull(GLOBAL_Cenovehladiny.PriceLevelOption,0) as PriceLevelOption , " &
                                "				0 as IsDynamic, " &
                                "				'' as DynamicImg, " &
                                "               GLOBAL_Cenovehladiny.Nazev,  " &
                                "               " &
                                "				" & NETCore.Database.cSQLnum(exRate) & " as Kurz,   " &
                                "               0.000 as Nakupni_Cena,   " &
                                "               0.000 as Marze,   " &
                                "               " &
                                "               0.000	as Pultova_Cena,   " &
                                "               0.000   as PodilFirma,  " &
                                "               0.000	as PodilZakaznik, " &
                                "               0.000	as Rabat_Castka,  " &
                                "               0.000	as Prodejni_Cena,  " &
                                "               '" & Replace(Me.cboMena.SelectedItem.DisplayText, "'", "''") & "' as Mena " &
                                "               " &
                                "FROM			GLOBAL_Cenovehladiny  " &
                                "               LEFT JOIN " &
                                "				(" &
                                "				SELECT	" & IIf(UsingCurrency, "ID_Mena", "") & " " &
                                "						Rabat_Procenta, " &
                                "						Rabat_Castka, " &
                                "						Cena_Prodejni, " &
                                "						ID_Hladina  " &
                                "				FROM	" & TableZaloha & " with (nolock) " &
                                "				WHERE	ID_Produkt=" & Me.iIDSkupina & " AND " &
                                "						isnull(ID_Area,-1)=" & CInt(Me.cboRegionlaniCenik.SelectedItem.DataValue) & "" &
                                "						" & IIf(UsingCurrency, " AND ID_Mena=" & CInt(Me.cboMena.SelectedItem.DataValue), " ") & " " &
                                "				) " & TableZaloha & "  " &
                                "               ON GLOBAL_Cenovehladiny.ID = " & TableZaloha & ".ID_Hladina " &
                                "WHERE			GLOBAL_Cenovehladiny.ID > 0        " &
                                "ORDER BY       GLOBAL_Cenovehladiny.ID "


            End If
            ' Replaces the grid's data set, which also rebuilds its layout, so
            ' Grd_InitializeLayout and Grd_InitializeRow run against the new columns.
            Grd.LoadData(SqlQuery, False)

            ' Fills each row in place; rows whose discount mode matches neither branch below keep
            ' the values the query returned.
            For Each row As DataRow In Grd.iDataSet.Tables(0).Rows
                Dim idLevel As Integer = row.Item("ID")

                'Check, jestli na skupine nema byt obrazem pouzita cenova politika uzivatele/firmy
                Dim levelzakazky As Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.BaseDiscountInfo = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.GetBaseDiscount(Me.iIDSkupina, -1, idLevel, Me.cboRegionlaniCenik.SelectedItem.DataValue, Me.cboMena.SelectedItem.DataValue)
                ' The base discount for this level, area and currency supplies both the dynamic
                ' flag shown by Grd_InitializeRow and the percentage used in the price math below.
                row.Item("IsDynamic") = IIf(levelzakazky.IsDynamic, 1, 0)

                ' In this mode a stored selling price above 0 selects the case by
                ' PriceLevelOption, otherwise the price is derived from the end price and the base
                ' discount percentage.
                If iTypSlevy = TypSlevy.ByProduct Then
                    row.Item("Nakupni_Cena") = Me.CenaNakup
                    row.Item("Pultova_Cena") = Me.CenaMOC
                    If row.Item("Prodejni_Cena") > 0.0 Then
                        Select Case CInt(row.Item("PriceLevelOption"))
                            ' Option 0 ignores the stored price and recomputes it: an end price of
                            ' 200 with a 10 percent discount gives 200 - 200/100*10 = 180 and a
                            ' discount amount of 20.
                            Case 0
                                'Procentualni sleva od ceny
                                row.Item("Prodejni_Cena") = Me.CenaMOC - Me.CenaMOC / 100 * levelzakazky.DiscountPercent
                                row.Item("Rabat_Procenta") = levelzakazky.DiscountPercent
                                row.Item("Rabat_Castka") = Me.CenaMOC - row.Item("Prodejni_Cena")
                            ' Option 1 keeps the stored price and derives the discount from it: an
                            ' end price of 200 and a stored 150 give 100/200*50 = 25 percent and
                            ' an amount of 50; without an end price both stay 0 to avoid dividing
                            ' by zero. Other option values leave the stored figures as read.
                            Case 1
                                'Zobrazit cenu dohodnutou
                                row.Item("Prodejni_Cena") = row.Item("Prodejni_Cena")
                                If Me.CenaMOC > 0 Then
                                    row.Item("Rabat_Procenta") = 100.0 / Me.CenaMOC * (Me.CenaMOC - row.Item("Prodejni_Cena"))
                                    row.Item("Rabat_Castka") = Me.CenaMOC - row.Item("Prodejni_Cena")
                                Else
                                    row.Item("Rabat_Procenta") = 0.0
                                    row.Item("Rabat_Castka") = 0.0
                                End If
                        End Select
                    Else
                        'Vypocitame i sleven cenu
                        row.Item("Prodejni_Cena") = Me.CenaMOC - Me.CenaMOC / 100 * levelzakazky.DiscountPercent
                        row.Item("Rabat_Procenta") = levelzakazky.DiscountPercent
                        row.Item("Rabat_Castka") = Me.CenaMOC - row.Item("Prodejni_Cena")
                    End If

                    ' Margin is the markup over the purchase price, for example a selling price of
                    ' 180 on a purchase price of 120 gives 100/120*60 = 50 percent; a purchase
                    ' price of 0 or less is shown as 100 percent instead of dividing by zero.
                    If Me.CenaNakup > 0 Then
                        row.Item("Marze") = 100.0 / Me.CenaNakup * (row.Item("Prodejni_Cena") - Me.CenaNakup)
                    Else
                        row.Item("Marze") = 100.0
                    End If
                ElseIf iTypSlevy = TypSlevy.WeightedMargin Then
                    '==POKUD JE VAZANO NA ZAKAZNIKA A MAME MARGIN==
                    'CenaZakaznika = CenaNakup + (CenaSkupiny - CenaNakup) / 100 * NasSlevaPostoupe
                    'Naklad = Podil * Cena / 100
                    'Marze = CenaPoNasiSleve - CenaNakup

                    row.Item("Nakupni_Cena") = Me.CenaNakup
                    row.Item("Pultova_Cena") = Me.CenaMOC

                    ' Levels above 0 split the gap between the purchase and end price by the base
                    ' discount percentage, while the level with ID 0 always shows the full end
                    ' price.
                    If idLevel > 0 Then

                        row.Item("PodilFirma") = levelzakazky.DiscountPercent
                        row.Item("PodilZakaznik") = 100 - levelzakazky.DiscountPercent
                        ' For a purchase price of 100, an end price of 200 and 30 percent, the
                        ' price is 100 + 100/100*30 = 130, the discount amount is 70 and the
                        ' margin below is 30 percent.
                        row.Item("Prodejni_Cena") = Me.CenaNakup + (Me.CenaMOC - Me.CenaNakup) / 100 * levelzakazky.DiscountPercent
                        row.Item("Rabat_Castka") = row.Item("Pultova_Cena") - row.Item("Prodejni_Cena")

                        If Me.CenaNakup > 0 Then
                            row.Item("Marze") = 100.0 / Me.CenaNakup * (row.Item("Prodejni_Cena") - Me.CenaNakup)
                        Else
                            row.Item("Marze") = 100.0
                        End If


                    Else

                        'Docasne disablovano. Podil povazovat podil firmy

                        row.Item("PodilFirma") = 100
                        row.Item("PodilZakaznik") = 0.0
                        ' The level with ID 0 gives the whole share to PodilFirma, so its selling
                        ' price equals the end price and its discount amount is 0.
                        row.Item("Prodejni_Cena") = Me.CenaMOC
                        row.Item("Rabat_Castka") = 0.0

                        If Me.CenaNakup > 0 Then
                            row.Item("Marze") = 100.0 / Me.CenaNakup * (row.Item("Prodejni_Cena") - Me.CenaNakup)
                        Else
                            row.Item("Marze") = 100.0
                        End If


                    End If


                End If
            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs even after a failed load, so the toolbar and the area arrow buttons always
            ' match the current selection.
            Set_Tlacitka()
        End Try
    End Sub
#End Region

#Region "-- Ulozit --"
    ''' <summary>
    ''' Writes the two check box flags back to the product row as 1 or 0; chkGlobalniCeny calls it
    ''' on each change and, being public, the host can call it too. Errors go to the shared error
    ''' handler and are not raised to the caller.
    ''' </summary>
    Public Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.CommandText = "UPDATE         SKLAD_Produkty SET            " &
                                "Price_UseGlobalPolicy=@UseGlobalPolicy, " &
                                "               Price_DisableDiscount=@DisableDiscount " &
                                "WHERE          ID=@ID"
            cmd.Parameters.AddWithValue("@UseGlobalPolicy", IIf(Me.chkGlobalniCeny.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@DisableDiscount", IIf(Me.chkZakazatSlevy.Checked, 1, 0))
            cmd.Parameters.AddWithValue("@ID", iIDSkupina)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Sub
#End Region

#Region "-- Formatace Gridu --"
    ''' <summary>
    ''' Shapes the grid each time NacistPolozky reloads it: hides the key columns, sets captions,
    ''' formats and fixed widths, and shows the share or discount columns that belong to iTypSlevy.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object,
                        ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            'Vsechny hladiny
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

            With e.Layout.Bands(0)
                ' Fields
                .Columns(0).Hidden = True
                ' The first three columns are ID, PriceLevelOption and IsDynamic in both queries;
                ' they stay in the data for the row logic but are not shown.
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                ' The end price column is hidden in every mode; its formatting further down only
                ' matters if it is shown again.
                .Columns("Pultova_Cena").Hidden = True

                ' Rabat_Procenta exists only in the query for the per-product mode, and PodilFirma
                ' and PodilZakaznik only in the other query, so each branch touches only the
                ' columns its query returns.
                If iTypSlevy = TypSlevy.ByProduct Then
                    'Podil
                    With .Columns("Rabat_Procenta")
                        .Header.Caption = "Sleva (%)"
                        .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        .Format = "#0.00"
                        .Width = 90
                        .MinWidth = 90
                        .MaxWidth = 90
                    End With
                Else 'Margin
                    'Podil zakaznik 
                    With .Columns("PodilFirma")
                        .Header.Caption = "Podíl marže %" & vbNewLine & "(zákazník)"
                        .CellAppearance.ForeColor = Color.RoyalBlue
                        .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                        .Format = "##0.00"
                        .Width = 90
                        .MinWidth = 90
                        .MaxWidth = 90
                    End With

                    'Podil zakaznik 
                    With .Columns("PodilZakaznik")
                        .Header.Caption = "Podíl marže %" & vbNewLine & "(firma)"
                        .CellAppearance.ForeColor = Color.RoyalBlue
                        .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                        .Format = "##0.00"
                        .Width = 90
                        .MinWidth = 90
                        .MaxWidth = 90
                    End With

                End If

                ' The exchange rate column is shown only for a foreign currency, since with
                ' currency -1 it is always 1.
                If Me.cboMena.SelectedItem.DataValue = -1 Then
                    .Columns("Kurz").Hidden = True
                Else
                    .Columns("Kurz").Hidden = False
                End If

                With .Columns("Nazev")
                    .Header.Caption = "Cenová hladina"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With

                'Cena
                With .Columns("Nakupni_Cena")
                    .Header.Caption = "NC"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 90
                    .MinWidth = 90
                    .MaxWidth = 90
                End With


                'Kurz
                With .Columns("Kurz")
                    .Header.Caption = "Kurz"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.0000"
                    .Width = 90
                    .MinWidth = 90
                    .MaxWidth = 90
                End With

                'Cena
                With .Columns("Prodejni_Cena")
                    .Header.Caption = "PC"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 90
                    .MinWidth = 90
                    .MaxWidth = 90
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With

                'Rabat Castka
                With .Columns("Rabat_Castka")
                    .Header.Caption = "Sleva"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 90
                    .MinWidth = 90
                    .MaxWidth = 90
                End With

                'Marze Castka
                With .Columns("Marze")
                    .Header.Caption = "Marže (%)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Width = 90
                    .MinWidth = 90
                    .MaxWidth = 90
                End With

                With .Columns("Pultova_Cena")
                    .Header.Caption = "MOC"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Width = 90
                    .MinWidth = 90
                    .MaxWidth = 90
                End With


                'Mena
                With .Columns("Mena")
                    .Header.Caption = "Měna"
                    .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                    .Width = 45
                    .MinWidth = 45
                    .MaxWidth = 45
                End With

                With .Columns("DynamicImg")
                    .Header.Caption = ""
                    .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    .Header.Appearance.Image = Global.IxleZa.Produkty.My.Resources.Resources.down_16_a
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None
                    .Width = 30
                    .LockedWidth = True
                    .MinWidth = 30
                    .MaxWidth = 30
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                End With

            End With

            ' Applied after the band settings so the read-only colour covers every cell;
            ' Grd_InitializeRow can still override single cells.
            If iReadOnly Then
                Grd.DisplayLayout.Override.CellAppearance.ForeColor = Color.DarkGray
            Else
                Grd.DisplayLayout.Override.CellAppearance.ForeColor = Color.Black
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Decorates each row as it is loaded: the level with ID 0 gets a gray background and a lock
    ''' icon, other levels are styled as stored or dynamic, and cells are turned red when the margin
    ''' is negative.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles Grd.InitializeRow
        ' The named appearances are created once on the grid's layout and then shared by all rows,
        ' so later rows only look them up by name.
        Try
            'Appearance pro barevne uzamceni
            If Not Grd.DisplayLayout.Appearances.Exists("ApLocked") Then
                Dim Apl = New Infragistics.Win.Appearance("ApLocked")
                Apl.Image = Global.IxleZa.Produkty.My.Resources.Resources.Secure16
                Apl.ImageHAlign = Infragistics.Win.HAlign.Right
                Grd.DisplayLayout.Appearances.Add(Apl)
            End If

            'Appearance pro Staticka bunka
            If Not Grd.DisplayLayout.Appearances.Exists("ApStaticCell") Then
                Dim Apl = New Infragistics.Win.Appearance("ApStaticCell")
                Apl.Image = Global.IxleZa.Produkty.My.Resources.Resources.document_save
                Grd.DisplayLayout.Appearances.Add(Apl)
            End If

            'Appearance pro Staticky radek
            If Not Grd.DisplayLayout.Appearances.Exists("ApStaticRow") Then
                Dim Apl = New Infragistics.Win.Appearance("ApStaticRow")
                Apl.ForeColor = Color.Black
                Apl.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Grd.DisplayLayout.Appearances.Add(Apl)
            End If

            'Appearance pro Dynamicka bunka
            If Not Grd.DisplayLayout.Appearances.Exists("ApDynamicCell") Then
                Dim Apl = New Infragistics.Win.Appearance("ApDynamicCell")
                Apl.Image = Global.IxleZa.Produkty.My.Resources.Resources.down_16_a
                Grd.DisplayLayout.Appearances.Add(Apl)
            End If

            'Appearance pro Dynamicky radek
            If Not Grd.DisplayLayout.Appearances.Exists("ApDynamicRow") Then
                Dim Apl = New Infragistics.Win.Appearance("ApDynamicRow")
                Apl.ForeColor = Color.DarkGray
                Apl.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                Grd.DisplayLayout.Appearances.Add(Apl)
            End If

            'Appearance pro Nastavení PC
            If Not Grd.DisplayLayout.Appearances.Exists("ApPriceLevelOption") Then
                Dim Apl = New Infragistics.Win.Appearance("ApPriceLevelOption")
                Apl.Image = Global.IxleZa.Produkty.My.Resources.Resources.PriceLevelPriority2
                Apl.ImageVAlign = Infragistics.Win.VAlign.Middle
                Apl.ImageHAlign = Infragistics.Win.HAlign.Left
                Grd.DisplayLayout.Appearances.Add(Apl)
            End If


            ' The level with ID 0 is the end price row that Edit routes to the end price dialog;
            ' its margin cell gets the lock icon when ZamekMOCMarze reports a lock for the
            ' product.
            If Val(e.Row.Cells("ID").Value & "") = 0 Then
                e.Row.CellAppearance.BackColor = Color.WhiteSmoke

                If Produktove.ZamekMOCMarze(Me.iIDSkupina) Then
                    e.Row.Cells("Marze").Appearance = Grd.DisplayLayout.Appearances("ApLocked")
                End If
            Else
                ' An IsDynamic value of 0, set by NacistPolozky from the base discount, marks the
                ' row as stored with bold black text; any other value marks it dynamic with gray
                ' text.
                If NETCore.Database.cSysnum(e.Row.Cells("IsDynamic").Value & "") = 0 Then
                    e.Row.Cells("DynamicImg").Appearance = Grd.DisplayLayout.Appearances("ApStaticCell")
                    e.Row.Appearance = Grd.DisplayLayout.Appearances("ApStaticRow")
                Else
                    e.Row.Cells("DynamicImg").Appearance = Grd.DisplayLayout.Appearances("ApDynamicCell")
                    e.Row.Appearance = Grd.DisplayLayout.Appearances("ApDynamicRow")
                End If
            End If

            ' For stored levels above 0 the option icon goes on the cell the option's math reads
            ' from: the discount percentage for option 0 in the per-product mode, the selling
            ' price for option 1.
            If Val(e.Row.Cells("ID").Value & "") > 0 AndAlso e.Row.Cells("IsDynamic").Value = 0 Then
                Select Case CInt(e.Row.Cells("PriceLevelOption").Value)
                    Case 0
                        If iTypSlevy = TypSlevy.ByProduct Then e.Row.Cells("Rabat_Procenta").Appearance = Grd.DisplayLayout.Appearances("ApPriceLevelOption")
                    Case 1
                        e.Row.Cells("Prodejni_Cena").Appearance = Grd.DisplayLayout.Appearances("ApPriceLevelOption")
                End Select
            End If

            ' Only a margin below 0 paints the price cells red; resetting the colour to Nothing in
            ' the other branch clears red left from an earlier calculation when the row is
            ' initialized again.
            If NETCore.Database.cSysnum(e.Row.Cells("Marze").Value & "") < 0 Then
                e.Row.Cells("Rabat_Castka").Appearance.ForeColor = Color.Crimson
                If iTypSlevy = TypSlevy.ByProduct Then e.Row.Cells("Rabat_Procenta").Appearance.ForeColor = Color.Crimson
                e.Row.Cells("Prodejni_Cena").Appearance.ForeColor = Color.Crimson
                e.Row.Cells("Marze").Appearance.ForeColor = Color.Crimson
            Else
                e.Row.Cells("Rabat_Castka").Appearance.ForeColor = Nothing
                If iTypSlevy = TypSlevy.ByProduct Then e.Row.Cells("Rabat_Procenta").Appearance.ForeColor = Nothing
                e.Row.Cells("Prodejni_Cena").Appearance.ForeColor = Nothing
                e.Row.Cells("Marze").Appearance.ForeColor = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Syncs the toolbar and the area arrow buttons: Edit and Delete need exactly one selected row,
    ''' recalculation tools need only write access, and read-only mode disables all four.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If iReadOnly Then
            tbDefault.Tools("Edit").SharedProps.Enabled = False
            tbDefault.Tools("Delete").SharedProps.Enabled = False
            tbDefault.Tools("Recount").SharedProps.Enabled = False
            tbDefault.Tools("MakePult").SharedProps.Enabled = False
        Else
            If Grd.Selected.Rows.Count = 1 Then
                tbDefault.Tools("Edit").SharedProps.Enabled = True
                tbDefault.Tools("Delete").SharedProps.Enabled = True
            Else
                tbDefault.Tools("Edit").SharedProps.Enabled = False
                tbDefault.Tools("Delete").SharedProps.Enabled = False
            End If

            tbDefault.Tools("Recount").SharedProps.Enabled = True
            tbDefault.Tools("MakePult").SharedProps.Enabled = True
        End If

        ' With an empty area list both arrow buttons are off; otherwise they turn off at the ends,
        ' for example with 3 areas at index 2 the forward button is off because 2 + 1 = 3.
        If Me.cboRegionlaniCenik.Items.Count = 0 Then
            Me.cboRegionlaniCenik.ButtonsLeft.Item("B").Enabled = False
            Me.cboRegionlaniCenik.ButtonsLeft.Item("F").Enabled = False
        Else
            Me.cboRegionlaniCenik.ButtonsLeft.Item("B").Enabled = True
            Me.cboRegionlaniCenik.ButtonsLeft.Item("F").Enabled = True

            If Me.cboRegionlaniCenik.SelectedIndex + 1 = Me.cboRegionlaniCenik.Items.Count Then Me.cboRegionlaniCenik.ButtonsLeft.Item("F").Enabled = False
            If Me.cboRegionlaniCenik.SelectedIndex = 0 Then Me.cboRegionlaniCenik.ButtonsLeft.Item("B").Enabled = False
        End If
    End Sub
#End Region

#Region "-- Operations --"
    ''' <summary>
    ''' Raised by NavrhnoutMOC after the lock check passes and before the end price is recomputed,
    ''' so the host can act first.
    ''' </summary>
    Public Event OnMake_PultovaCena()
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs) Handles tbDefault.ToolClick
        Select Case e.Tool.Key
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "ClearAll"
                ' Stored prices are cleared for the current product, area and currency only after
                ' the user confirms, and the grid reloads only when ClearStaticPrices returns
                ' True.
                If MsgboxTranslated("Opravdu zrušit uložená nastavení?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    If Produktove.ClearStaticPrices(Me.iIDSkupina, Me.cboRegionlaniCenik.SelectedItem.DataValue, Me.cboMena.SelectedItem.DataValue) Then
                        NacistPolozky()
                    End If
                End If
            Case "Recount"
                NavrhnoutPC()
            Case "Export" : NETCore.Exporting.DataExporter.ExportGrid(Grd)


            Case "Aktualizovat"
                NacistPolozky()
            Case "MakePult"
                NavrhnoutMOC()

            Case "GenerateRC"

            Case "RCSetting"
                Core.NETCore.Ceny.UI.GetInterface.ShowUI_RCPravidla()
        End Select
    End Sub

    ''' <summary>
    ''' Proposes a new end price for the product in the current area and then reloads the grid; if
    ''' the price lock is set the user must confirm first, and declining returns before the event is
    ''' raised.
    ''' </summary>
    Private Sub NavrhnoutMOC()
        If NETCore.Produkty.Skupina.ZamekMOC(Me.iIDSkupina) Then
            If MsgboxTranslated("Karta ma zámek cen. Přesto provést?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        End If

        RaiseEvent OnMake_PultovaCena()

        ' The area comes from the combo, while the currency filter of the grid is not passed here.
        Produktove.NavrhnoutPultovouCenuSkupiny(Me.iIDSkupina, 1, Me.cboRegionlaniCenik.SelectedItem.DataValue, True)

        NacistPolozky()
    End Sub

    ''' <summary>
    ''' Proposes selling prices for all levels of the product in the current area, with the same
    ''' lock confirmation as NavrhnoutMOC, and then reloads the grid.
    ''' </summary>
    Private Sub NavrhnoutPC()
        If NETCore.Produkty.Skupina.ZamekMOC(Me.iIDSkupina) Then
            If MsgboxTranslated("Karta ma zámek cen. Přesto provést?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        End If

        Produktove.NavrhnoutCenySkupiny(Me.iIDSkupina, Me.cboRegionlaniCenik.SelectedItem.DataValue)

        NacistPolozky()
    End Sub

    ''' <summary>
    ''' Opens the matching dialog for the single selected row and reloads the grid when a dialog
    ''' returns OK; any error is shown to the user as a message box.
    ''' </summary>
    Private Sub Edit()
        Try
            If Me.iReadOnly Then
                Exit Sub
            End If
            ' A manager lock shows a notice to every user, but only supervisors go on to edit.
            If NETCore.Produkty.Skupina.LockedByManager(Me.iIDSkupina) Then
                MsgboxTranslated("Karta je uzamčena pro editaci. Změny v kartě mohou provádět pouze její manažeři nebo správci.", MsgBoxStyle.Information, Nothing, "")
                If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Exit Sub
                End If
            End If

            If Grd.Selected.Rows.Count = 1 Then
                ' The row with ID 0 edits the end price itself, and any other row edits the price
                ' of its level.
                If Grd.SelectedID = 0 Then 'Upravit MOC
                    Dim e As New frmEditGroupEndPrice(Me.iIDSkupina, Me.cboRegionlaniCenik.SelectedItem.DataValue, False, Me.iTypSlevy, Me.cboMena.SelectedItem.DataValue)

                    If e.ShowDialog = DialogResult.OK Then
                        NacistPolozky()
                    End If
                    e.Dispose()

                ElseIf NETCore.Database.cSysnum(Me.CenaMOC) = 0 And CInt(Val(Grd.SelectedValue("PriceLevelOption"))) = 0 Then 'Neni nastavena MOC cena - ceny se to NE pouziji. Pokud lze 
                    If MsgboxTranslated("Není nestavena MOC cena. Bez MOC ceny nelze nastavit cenovou hladinu. Přejete si nastavit MOC cenu?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        Dim e As New frmEditGroupEndPrice(Me.iIDSkupina, Me.cboRegionlaniCenik.SelectedItem.DataValue, False, Me.iTypSlevy, Me.cboMena.SelectedItem.DataValue)
                        If e.ShowDialog = DialogResult.OK Then
                            NacistPolozky()

                            Dim ex As New frmEditGroupPrice(Me.iIDSkupina, Me.Grd.SelectedID, Me.cboRegionlaniCenik.SelectedItem.DataValue, False, Me.iTypSlevy, Me.cboMena.SelectedItem.DataValue)
                            If ex.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                NacistPolozky()
                            End If
                            ex.Dispose()

                        End If
                        e.Dispose()
                    End If

                Else 'Upravit PC
                    ' Levels on option 1, or any level once an end price exists, go straight to
                    ' the level dialog with the current area, discount mode and currency.
                    Dim e As New frmEditGroupPrice(Me.iIDSkupina, Me.Grd.SelectedID, Me.cboRegionlaniCenik.SelectedItem.DataValue, False, iTypSlevy, Me.cboMena.SelectedItem.DataValue)
                    If e.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        NacistPolozky()
                    End If
                    e.Dispose()
                End If
            End If
        Catch
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the stored price of the selected level for this product and area, in the currency
    ''' table when a foreign currency is selected, and reloads the grid; read-only mode and the
    ''' manager lock stop it the same way as Edit.
    ''' </summary>
    Private Sub Delete()
        If Me.iReadOnly Then
            Exit Sub
        End If
        If NETCore.Produkty.Skupina.LockedByManager(Me.iIDSkupina) Then
            MsgboxTranslated("Karta je uzamčena pro editaci. Změny v kartě mohou provádět pouze její manažeři nebo správci.", MsgBoxStyle.Information, Nothing, "")
            If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                Exit Sub
            End If
        End If

        ' Only a confirmed Yes deletes; any other answer leaves the stored prices untouched.
        If MsgboxTranslated(Translator.LocalizedString(847), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        ' The currency value -1 routes the delete to SKLAD_Produkty_Ceny, matching the table
        ' NacistPolozky reads for that value.
        If Me.cboMena.SelectedItem.DataValue = -1 Then
            Dim cmd As New SqlCommand("DELETE FROM SKLAD_Produkty_Ceny WHERE	ID_Produkt=@ID_Produkt AND " _
                                          & "       ID_Hladina=@ID_Hladina AND isnull(ID_Area,-1)=@ID_Area", NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID_Produkt", Me.iIDSkupina)
            ' Set_Tlacitka enables the Delete tool only when exactly one row is selected, which is
            ' the row read here.
            cmd.Parameters.AddWithValue("@ID_Hladina", Grd.Selected.Rows(0).Cells("ID").Value)
            cmd.Parameters.AddWithValue("@ID_Area", Me.cboRegionlaniCenik.SelectedItem.DataValue)

            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)
            NacistPolozky()
        Else
            Dim cmd As New SqlCommand("DELETE FROM SKLAD_Produkty_Ceny_Cizi WHERE	ID_Produkt=@ID_Produkt AND " &
                                      "		ID_Mena=@ID_Mena AND " &
                                      "       ID_Hladina=@ID_Hladina AND isnull(ID_Area,-1)=@ID_Area", NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID_Produkt", Me.iIDSkupina)
            cmd.Parameters.AddWithValue("@ID_Mena", Me.cboMena.SelectedItem.DataValue)
            cmd.Parameters.AddWithValue("@ID_Hladina", Grd.Selected.Rows(0).Cells("ID").Value)
            cmd.Parameters.AddWithValue("@ID_Area", Me.cboRegionlaniCenik.SelectedItem.DataValue)

            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)
            NacistPolozky()
        End If

    End Sub
#End Region

    ''' <summary>
    ''' The forward and back buttons step through the area list and stop at either end; changing the
    ''' index fires ValueChanged, which reloads the grid for the new area.
    ''' </summary>
    Private Sub cboRegionlaniCenik_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) Handles cboRegionlaniCenik.EditorButtonClick
        If Not Loaded Then Exit Sub

        Select Case e.Button.Key
            Case "F"
                If Me.cboRegionlaniCenik.SelectedIndex + 1 < Me.cboRegionlaniCenik.Items.Count Then Me.cboRegionlaniCenik.SelectedIndex += 1
                Me.Set_Tlacitka()
            Case "B"
                If Me.cboRegionlaniCenik.SelectedIndex > 0 Then Me.cboRegionlaniCenik.SelectedIndex -= 1
                Me.Set_Tlacitka()
        End Select
    End Sub

    ''' <summary>
    ''' Every area change after loading reloads the grid, because stored prices, end price and base
    ''' discounts all depend on the area.
    ''' </summary>
    Private Sub cboRegionlaniCenik_ValueChanged(sender As Object, e As EventArgs) Handles cboRegionlaniCenik.ValueChanged
        If Not Loaded Then Exit Sub

        NacistPolozky()
    End Sub

    ''' <summary>
    ''' The "Prumer" button replaces the first reference price with the price computed by the rule
    ''' for the session's warehouse, but only when a rule for level 1 exists; otherwise it only
    ''' shows a message.
    ''' </summary>
    Private Sub nmPevnyNakup_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) Handles nmRC1.EditorButtonClick
        Select Case e.Button.Key
            Case "Prumer"
                If NETCore.Ceny.Nakupni.Skupinove.GetRuleID(iIDSkupina, Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.Level1) > 0 Then
                    ' Assigning the value fires nmPevnyNakup_ValueChanged, which saves the new
                    ' price once Loaded is True.
                    nmRC1.Value = NETCore.Ceny.Nakupni.Skupinove.GetRCPrice(iIDSkupina, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.Level1)

                Else
                    MsgboxTranslated("Pro tuto kartu ani pro strukturu do které je zařazena nejsou definována pravidla pro výpočet nákupní/referenční ceny.", MsgBoxStyle.Exclamation, Nothing, "")
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Saves each change of the first reference price straight through ReferencePrice1; the grid is
    ''' not reloaded, so the margins shown keep the old purchase price until the next reload.
    ''' </summary>
    Private Sub nmPevnyNakup_ValueChanged(sender As Object, e As EventArgs) Handles nmRC1.ValueChanged
        If Not Loaded Then Exit Sub
        NETCore.Ceny.Nakupni.Skupinove.ReferencePrice1(Me.iIDSkupina) = Me.nmRC1.Value
    End Sub

    ''' <summary>
    ''' Same as the level 1 button above, but for the second reference price and its level 2 rule.
    ''' </summary>
    Private Sub nmRC2_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) Handles nmRC2.EditorButtonClick
        Select Case e.Button.Key
            Case "Prumer"
                If NETCore.Ceny.Nakupni.Skupinove.GetRuleID(iIDSkupina, Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.Level2) > 0 Then
                    nmRC2.Value = NETCore.Ceny.Nakupni.Skupinove.GetRCPrice(iIDSkupina, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.Level2)

                Else
                    MsgboxTranslated("Pro tuto kartu ani pro strukturu do které je zařazena nejsou definována pravidla pro výpočet nákupní/referenční ceny.", MsgBoxStyle.Exclamation, Nothing, "")
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Saves each change of the second reference price through ReferencePrice2 once loading has
    ''' finished.
    ''' </summary>
    Private Sub nmRC2_ValueChanged(sender As Object, e As EventArgs) Handles nmRC2.ValueChanged
        If Not Loaded Then Exit Sub
        NETCore.Ceny.Nakupni.Skupinove.ReferencePrice2(Me.iIDSkupina) = Me.nmRC2.Value
    End Sub

    Private Sub btnPrepocitat_Click(sender As Object, e As EventArgs)
        Prepocitat()
    End Sub

    Private Sub btnNavrhnoutCeny_Click(sender As Object, e As EventArgs)
        NavrhnoutPC()
    End Sub

    ''' <summary>
    ''' Recomputes the end price for the current area first, so the selling prices proposed by
    ''' NavrhnoutPC are derived from the new end price.
    ''' </summary>
    Private Sub Prepocitat()
        Produktove.PrepocitatPultovouCenuSkupiny(Me.iIDSkupina, 1, Me.cboRegionlaniCenik.SelectedItem.DataValue, True)
        NavrhnoutPC()
    End Sub

    Private Sub btnNavrhMOC_Click(sender As Object, e As EventArgs)
        NavrhnoutMOC()
    End Sub

    Private Sub btnNavrhPC_Click(sender As Object, e As EventArgs)
        NavrhnoutPC()
    End Sub


    ''' <summary>
    ''' The grid's edit request, for example a double click, goes through the same checks as the
    ''' Edit tool.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    ''' <summary>
    ''' Keeps Edit and Delete enabled only while exactly one row is selected.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Raised after each change of the global price policy check box has been saved, so the host
    ''' can react to the new policy.
    ''' </summary>
    Public Event OnPricePolicyChanged()
    ''' <summary>
    ''' Saves both flags immediately on each change after loading, and the grid is not reloaded
    ''' here.
    ''' </summary>
    Private Sub chkGlobalniCeny_CheckedChanged(sender As Object, e As EventArgs) Handles chkGlobalniCeny.CheckedChanged
        If Not Me.Loaded Then Exit Sub
        Me.Ulozit()
        RaiseEvent OnPricePolicyChanged()
    End Sub

    ''' <summary>
    ''' A currency change reloads the grid, which switches between the two price tables and
    ''' recomputes the exchange rate and the converted purchase price.
    ''' </summary>
    Private Sub cboMena_ValueChanged(sender As Object, e As EventArgs) Handles cboMena.ValueChanged
        If Not Me.Loaded Then Exit Sub
        Me.NacistPolozky()
    End Sub
End Class
