' Loads the item lines of issue documents for one partner into the grid Grd and lets the user open
' the linked records from it. Nacist builds a single SQL query from the form's fields iIDPartner,
' iIDSkupina and iJenNevracene, adds a per-user recipient restriction, passes the text through
' IFormMainBar1's text and date helpers and hands it to Grd.LoadDataAsync. The grid events then
' shape what comes back: InitializeLayout hides the first eighteen columns by position and turns
' the document-number columns into buttons, InitializeRow hides buttons whose linked ID is
' missing, and ClickCellButton opens the linked record. Toolbar clicks rerun Nacist or open cards
' for the selected row's stock card, product or group.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore.UI
Imports Core.NETCore.Users
Imports Core.CurrentConnection

Partial Public Class frmPrehledProdeje
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Builds the query in layers, and the order matters. The partner, type and optional group
    ''' filters sit in the inner WHERE. The role clause is appended as another AND, so it must come
    ''' before any wrapping, because once the text is wrapped as DTBL the alias Vydejky is no longer
    ''' in scope. The iJenNevracene filter then wraps that query, the IFormMainBar1 helpers run on
    ''' the result, and the ORDER BY is added last in an outer wrapper, since SQL Server rejects
    ''' ORDER BY inside a derived table without TOP.
    ''' </summary>
    Private Sub Nacist()

        ' Errors while building or starting the load go to ErrorHandler.HandleErr, and the Finally
        ' block still calls SetButtonLayout and SetGridLayout whether or not the load started.
        ' When iIDSkupina is zero or negative, the IIf adds only a space and no group filter is
        ' applied.
        Try

            ' RowIndicatorID is chosen in this order: a line whose ID_Doklad is -3 gets 3;
            ' otherwise a negative Mnozstvi_Vydej gets 1; otherwise no returned quantity gets 0, a
            ' returned quantity above zero but below Mnozstvi_Vydej gets 2, and anything else gets
            ' 3. The returned quantity comes from the VracenePolozky subquery, which sums the
            ' absolute negative quantities of lines with ID_Typ other than 500, grouped by
            ' ID_OriginItem. Example: an issued quantity of 5 with later lines of -1 and -2
            ' pointing at it gives MnozstviVracene 3, so the row gets 2; a further -2 makes it 5,
            ' and the row gets 3.
            Dim sqlCmd As String = "" & _
                    "" & _
                    "" & _
                    "" & _
                    vbLf & " SELECT	    DOKLADY_Polozky.ID as IDPolozka , " & _
                    vbLf & "              DOKLADY.ID as IDDoklad , " & _
                    vbLf & "              Vydejky.ID as IDVydejka,  " & _
                    vbLf & "              OBJEDNAVKY.ID as IDObjednavka,  " & _
                    vbLf & "              Vydejky.ID_Dodavatel as ID_Kontakt,  " & _
                    vbLf & "              Vydejky.ID_Prijemce,  " & _
                    vbLf & "              Vydejky.ID_Sklad,  " & _
                    vbLf & "              Vydejky.ID_Stredisko,  " & _
                    vbLf & "              DOKLADY.ID_TypDokladu, " & _
                    vbLf & "              DOKLADY.ID_DruhDokladu,  " & _
                    vbLf & "              DOKLADY.Je_Storno,  " & _
                    vbLf & "              DOKLADY_Polozky.ID_Reklamace , " & _
                    vbLf & "              DOKLADY_Polozky.ID_Vratka,  " & _
                    vbLf & "              DOKLADY_Polozky.ID_SkladKarta,  " & _
                    vbLf & "              DOKLADY_Polozky.ID_Produkt,  " & _
                    vbLf & "              DOKLADY_Polozky.ID_Skupina,  " & _
                    vbLf & "				Skupiny.Kod_Zbozi as KodSkupiny , " & _
                    vbLf & "				CASE WHEN isnull(DOKLADY_Polozky.ID_Doklad,-1) = -3  THEN 3 ELSE CASE WHEN Mnozstvi_Vydej < 0.0 THEN 1 ELSE CASE WHEN  isnull(MnozstviVracene,0.0) =0 THEN 0 WHEN isnull(MnozstviVracene,0.0)  > 0 AND isnull(MnozstviVracene,0.0) < isnull(Mnozstvi_Vydej,0.0) THEN 2 ELSE 3 END  END END as RowIndicatorID, " & _
                    vbLf & "				'' as AddIco , " & _
                    vbLf & "              Vydejky.Datum,  " & _
                    vbLf & "             DOKLADY.Datum as Datum_Doklad, " & _
                    vbLf & "              CASE WHEN isnull(Je_Zaokrouhleni,0)=0 THEN LTRIM(ISNULL(std_Produkty.Kod_Zbozi, '') + ' ' + ISNULL(Dodavatele.JeDodavatel_Zkratka, N'') + N' ' + ISNULL(std_Produkty_1.Kod_Zbozi, ''))  ELSE 'Zaokrouhleni' END  AS Kod_Zbozi,  " & _
                    vbLf & "				Skupiny.TecDoc_BrandName as Znacka, " & _
                    vbLf & "              LTRIM(std_Produkty.Nazev_Polozky + N' ' + ISNULL(DOKLADY_Polozky.Nazev_2, N'')) AS Nazev , " & _
                    vbLf & "              DOKLADY_Polozky.Mnozstvi_Vydej ,  " & _
                    vbLf & "              DOKLADY_Polozky.Cena_MJ_PoSleve,  " & _
                    vbLf & "              DOKLADY_Polozky.Cena_Celkem_PoSleve,  " & _
                    vbLf & "              DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi,  " & _
                    vbLf & "              DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi,  " & _
                    vbLf & "              CASE WHEN isnull(DOKLADY_Polozky.ID_Doklad,-1) = -3  THEN '" & TSaver.TranslateObject("Storno výdeje") & "' ELSE isnull(DOKLADY_CIS_Druhy.Zkratka,'') + '-' + isnull(DOKLADY.Cislo_Dokladu,'') END as CisloDokladu,  " & _
                    vbLf & "              Vydejky.Cislo as CisloVydejky, " & _
                    vbLf & "              OBJEDNAVKY.Cislo_Objednavky as CisloObjednavky, " & _
                    vbLf & "              VRACENKY.Cislo as CisloVratky, " & _
                    vbLf & "              REKLAMACE.Cislo as CisloReklamace, " & _
                    vbLf & "				CASE WHEN isnull(DOKLADY_Polozky.ID_Doklad,-1) = -3 THEN DOKLADY_Polozky.Mnozstvi_Vydej ELSE VracenePolozky.MnozstviVracene END as MnozstviVracene , " & _
                    vbLf & "              CASE WHEN isnull(SKLAD_Produkty.Info_VraceniZbozi, '') != '' THEN 'NE' ELSE 'ANO' END as Vraceni_zbozi, " & _
                    vbLf & "				Meny.Val_2 as Mena, " & _
                    vbLf & "             SHOP_EnhancedInfo_SPZ.SPZ " & _
                    vbLf & "FROM			DOKLADY_Polozky with (nolock) " & _
                    vbLf & "              LEFT JOIN " & _
                    vbLf & "              DOKLADY  with (nolock) " & _
                    vbLf & "              ON DOKLADY_Polozky.ID_Doklad=DOKLADY.ID " & _
                    vbLf & "              LEFT JOIN " & _
                    vbLf & "              DOKLADY_Prijemky as Vydejky on Vydejky.ID=DOKLADY_Polozky.ID_Prijemka " & _
                    vbLf & "              LEFT JOIN " & _
                    vbLf & "              DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID " & _
                    vbLf & "              LEFT OUTER JOIN " & _
                    vbLf & "              DOKLADY_CIS_Typy ON DOKLADY.ID_TypDokladu = DOKLADY_CIS_Typy.ID " & _
                    vbLf & "              LEFT OUTER JOIN " & _
                    vbLf & "              std_Kontakty with (nolock)  ON Vydejky.ID_Dodavatel = std_Kontakty.ID " & _
                    vbLf & "              LEFT OUTER JOIN " & _
                    vbLf & "              SKLAD_PRODUKTY  with (nolock) ON SKLAD_Produkty.ID = DOKLADY_Polozky.ID_Produkt " & _
                    vbLf & "              LEFT OUTER JOIN " & _
                    vbLf & "              std_Produkty std_Produkty_1  with (nolock) ON std_Produkty_1.ID = SKLAD_Produkty.ID " & _
                    vbLf & "              LEFT OUTER JOIN " & _
                    vbLf & "              SYSTEM_Kontakty Dodavatele  with (nolock) ON SKLAD_Produkty.ID_Dodavatel = Dodavatele.ID " & _
                    vbLf & "              LEFT OUTER JOIN " & _
                    vbLf & "              a_Ciselnik  with (nolock) ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID " & _
                    vbLf & "              LEFT OUTER JOIN " & _
                    vbLf & "              std_Produkty  with (nolock) ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & _
                    vbLf & "              LEFT OUTER JOIN " & _
                    vbLf & "              SKLAD_Produkty Skupiny  with (nolock) ON SKLAD_Produkty.ID_Parent = Skupiny.ID " & _
                    vbLf & "              LEFT OUTER JOIN " & _
                    vbLf & "              DOKLADY_Polozky_Typy with (nolock) ON DOKLADY_Polozky.ID_Typ = DOKLADY_Polozky_Typy.ID " & _
                    vbLf & "              LEFT JOIN " & _
                    vbLf & "              OBJEDNAVKY on OBJEDNAVKY.ID=DOKLADY_Polozky.ID_Objednavka " & _
                    vbLf & "				LEFT JOIN " & _
                    vbLf & "				REKLAMACE with (nolock) ON REKLAMACE.ID=DOKLADY_Polozky.ID_Reklamace   " & _
                    vbLf & "				LEFT JOIN " & _
                    vbLf & "				VRACENKY with (nolock) ON VRACENKY.ID=DOKLADY_Polozky.ID_Vratka " & _
                    vbLf & "				LEFT JOIN " & _
                    vbLf & "				(SELECT Sum(abs(Mnozstvi_Vydej))  as MnozstviVracene , ID_OriginItem FROM DOKLADY_Polozky with (nolock)  WHERE Mnozstvi_Vydej < 0 AND DOKLADY_Polozky.ID_Typ != " & 500 & " GROUP BY ID_OriginItem ) VracenePolozky " & _
                    vbLf & "				ON DOKLADY_Polozky.ID= VracenePolozky.ID_OriginItem " & _
                    vbLf & "				LEFT JOIN " & _
                    vbLf & "				a_Ciselnik Meny ON Meny.ID=Vydejky.ID_Mena_Cizi " & _
                    vbLf & "             LEFT JOIN " & _
                    vbLf & "             SHOP_EnhancedInfo_SPZ with (nolock) ON SHOP_EnhancedInfo_SPZ.ID = DOKLADY_Polozky.ID_Vozidlo " & _
                    vbLf & "WHERE			Vydejky.ID_Typ=" & 2 & " AND " & _
                    vbLf & "              Vydejky.ID_Dodavatel=" & iIDPartner & " AND " & _
                    vbLf & "              DOKLADY_Polozky.ID_Typ !=" & 999 & "  " & _
                    vbLf & "				" & IIf(iIDSkupina > 0, " AND std_Produkty.ID=" & iIDSkupina, "") & " "


            ' With RoleMovementsByCustomer set for the current user, only issue documents are kept
            ' whose ID_Prijemce is a contact owned by that user, or the ID_Centraly of a contact
            ' with Je_Provozovna = 1 owned by that user.
            If User.RoleMovementsByCustomer(mdCurrent.User.ID) Then
                sqlCmd &= vbLf & " AND Vydejky.ID_Prijemce  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & mdCurrent.User.ID & ") "
            End If


            ' Keeps only lines that are not yet fully returned: Mnozstvi_Vydej must be positive
            ' and the absolute returned quantity (null taken as 0) must be below it. Example:
            ' issued 5 with 2 returned stays; issued 5 with 5 returned is dropped. Negative return
            ' lines fail Mnozstvi_Vydej > 0. Lines with ID_Doklad -3 report MnozstviVracene equal
            ' to Mnozstvi_Vydej, so they are dropped too.
            If iJenNevracene Then
                sqlCmd = "SELECT * FROM (" & sqlCmd & ") DTBL WHERE abs(isnull(MnozstviVracene,0.0)) < Mnozstvi_Vydej and Mnozstvi_Vydej>0  "
            End If

            ' Each helper receives the whole query built so far, including any DTBL wrapper, and
            ' its output becomes the new query text, so the date helper works on the text helper's
            ' result.
            sqlCmd = IFormMainBar1.SQL_GetTextQry(sqlCmd)
            sqlCmd = IFormMainBar1.SQL_GetDateQry(sqlCmd)

            ' Wrapping again lets the sort apply to whatever the helpers returned, with the
            ' highest IDPolozka first. The SELECT * wrappers added here keep the column order of
            ' the original select list, which Grd_P_InitializeLayout relies on when it hides
            ' columns by position.
            sqlCmd = "SELECT * FROM (" & sqlCmd & ") DTBL" & " ORDER BY IDPolozka Desc "

            Grd.LoadDataAsync(sqlCmd, True, Me.ParentForm)


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            SetButtonLayout()
            SetGridLayout()

        End Try

    End Sub

    ''' <summary>
    ''' Opens the record behind a clicked button cell. The target is picked by column key, and its
    ''' ID is read from a hidden column of the same row. Each branch checks that ID first: Val(value
    ''' &amp; "") turns a DBNull or empty cell into 0, so a row with no linked record opens nothing.
    ''' Clicks on any other column match no branch and do nothing.
    ''' </summary>
    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton

        Try


            If e.Cell.Column.Key = "CisloVydejky" Then
                If Val(e.Cell.Row.Cells("IDVydejka").Value & "") > 0 Then
                    netCore.Warehouse.Vydejka.GetNew.Open(CInt(e.Cell.Row.Cells("IDVydejka").Value))
                End If
            End If


            If e.Cell.Column.Key = "CisloObjednavky" Then
                If Val(e.Cell.Row.Cells("IDObjednavka").Value & "") > 0 Then
                    netCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(CInt(e.Cell.Row.Cells("IDObjednavka").Value))

                End If
            End If


            If e.Cell.Column.Key = "CisloDokladu" Then
                If Val(e.Cell.Row.Cells("IDDoklad").Value & "") > 0 Then
                    netCore.Doklady.Vydane.Doklad.GetNew.Open(CInt(e.Cell.Row.Cells("IDDoklad").Value))
                End If
            End If


            ' The return and complaint branches read ID_Reklamace and ID_Vratka under their plain
            ' column names from the select list and pass the Val result, while the other branches
            ' use aliased IDs converted with CInt.
            If e.Cell.Column.Key = "CisloReklamace" Then
                If Val(e.Cell.Row.Cells("ID_Reklamace").Value & "") > 0 Then
                    netCore.Reklamace.Reklamace.GetInterface.Open(Val(e.Cell.Row.Cells("ID_Reklamace").Value & ""))
                End If
            End If


            If e.Cell.Column.Key = "CisloVratky" Then
                If Val(e.Cell.Row.Cells("ID_Vratka").Value & "") > 0 Then
                    netCore.ZpetneListy.ZpetnyList.GetInterface.Open(Val(e.Cell.Row.Cells("ID_Vratka").Value & ""))

                End If
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the grid defaults when the layout is created: clicking selects the whole row and auto
    ''' fit is off. Technical columns are hidden before captions, formats, alignment and widths are
    ''' applied.
    ''' </summary>
    Private Sub Grd_P_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try


            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None

            With e.Layout.Bands(0)


                ' Columns 0 to 17 are hidden by position. With the current select list they are
                ' IDPolozka through RowIndicatorID, so adding or reordering columns at the start
                ' of the query changes which columns are hidden.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True
                .Columns(4).Hidden = True
                .Columns(5).Hidden = True
                .Columns(6).Hidden = True
                .Columns(7).Hidden = True
                .Columns(8).Hidden = True
                .Columns(9).Hidden = True
                .Columns(10).Hidden = True
                .Columns(11).Hidden = True
                .Columns(12).Hidden = True
                .Columns(13).Hidden = True
                .Columns(14).Hidden = True
                .Columns(15).Hidden = True
                .Columns(16).Hidden = True
                .Columns(17).Hidden = True

                ' These columns are hidden by key, so they stay hidden even if their position in
                ' the select list changes.
                .Columns("MnozstviVracene").Hidden = True
                .Columns("Vraceni_zbozi").Hidden = True
                .Columns("Cena_MJ_PoSleve_Cizi").Hidden = True
                .Columns("Cena_Celkem_PoSleve_Cizi").Hidden = True

                .Columns("Mena").Hidden = True
                .Columns("Datum_Doklad").Hidden = True
                .Columns("SPZ").Hidden = True

                ' The five document-number columns become always-visible buttons.
                ' Grd_ClickCellButton opens the linked record for each of them, and
                ' Grd_InitializeRow hides the button on rows where that record is missing.
                .Columns("CisloVydejky").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                .Columns("CisloVydejky").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button

                .Columns("CisloObjednavky").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                .Columns("CisloObjednavky").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always

                .Columns("CisloDokladu").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                .Columns("CisloDokladu").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always


                .Columns("CisloReklamace").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                .Columns("CisloReklamace").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always

                .Columns("CisloVratky").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                .Columns("CisloVratky").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always

                .Columns("Datum").Header.Caption = "Datum" & vbCrLf & "(výdejka)"
                .Columns("Datum_Doklad").Header.Caption = "Datum" & vbCrLf & "(doklad)"

                .Columns("CisloDokladu").Header.Caption = "Číslo" & vbCrLf & "dokladu"
                .Columns("CisloObjednavky").Header.Caption = "Číslo" & vbCrLf & "objednávky"
                .Columns("CisloVydejky").Header.Caption = "Číslo" & vbCrLf & "výdejky"
                .Columns("CisloVratky").Header.Caption = "Číslo" & vbCrLf & "zp. listu"
                .Columns("CisloReklamace").Header.Caption = "Číslo" & vbCrLf & "reklamace"

                .Columns("Kod_Zbozi").Header.Caption = "Položka"
                .Columns("Nazev").Header.Caption = "Popis" & vbCrLf & "položky"
                .Columns("Mnozstvi_Vydej").Header.Caption = "Množství" & vbCrLf & "(MJ)"
                .Columns("Cena_MJ_PoSleve").Header.Caption = "Cena po slevě" & vbCrLf & "(MJ)"
                .Columns("Cena_Celkem_PoSleve").Header.Caption = "Cena po slevě" & vbCrLf & "(celkem)"
                .Columns("MnozstviVracene").Header.Caption = "Množství" & vbCrLf & "(vráceno)"
                .Columns("Vraceni_zbozi").Header.Caption = "Lze" & vbCrLf & "vrátit"


                .Columns("SPZ").Header.Caption = "SPZ"


                .Columns("Datum").Format = "dd.MM.yyyy"
                .Columns("Mnozstvi_Vydej").Format = "#0.00"
                .Columns("MnozstviVracene").Format = "#0.00"
                .Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
                .Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"
                .Columns("Vraceni_zbozi").Format = ""
                .Columns("Datum_Doklad").Format = "dd.MM.yyyy"
                .Columns("SPZ").Format = ""

                .Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("CisloVydejky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("CisloObjednavky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("CisloDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("MnozstviVracene").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Vraceni_zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Datum_Doklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("SPZ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                .Columns("CisloDokladu").Width = 80
                .Columns("Datum").Width = 80
                .Columns("Kod_Zbozi").Width = 150
                .Columns("Nazev").Width = 150
                .Columns("Mnozstvi_Vydej").Width = 65
                .Columns("Cena_MJ_PoSleve").Width = 65
                .Columns("Cena_Celkem_PoSleve").Width = 65
                .Columns("MnozstviVracene").Width = 65
                .Columns("SPZ").Width = 65

                ' AddIco is the empty-string column from the query. Here it becomes a fixed
                ' 20-pixel column with an add icon in its header and centred cell images, with row
                ' filtering and the sort indicator turned off.
                With .Columns("AddIco")
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.add_16_b
                    .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    .Width = 20
                    .MaxWidth = 20
                    .MinWidth = 20
                    .LockedWidth = True
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None
                End With

            End With

            ' Auto-resize runs after all the widths above. LoadVzhled then applies the layout
            ' stored under the key Prehled_Koupeneho_Zbozi as the last step, after every default
            ' set in this method.
            e.Layout.PerformAutoResizeColumns(True, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)

            CtlVzhled1.GridLayout.LoadVzhled(Grd, "Prehled_Koupeneho_Zbozi")

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row as it is initialized. For every document column whose ID is below 1
    ''' (DBNull counts as 0 through Val), it hides the button cell, so a row shows buttons only for
    ''' the records it links to. The same IDs are checked again when a button is clicked.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            If Val(e.Row.Cells("IDObjednavka").Value & "") < 1 Then
                e.Row.Cells("CisloObjednavky").Hidden = True
            End If

            If Val(e.Row.Cells("IDDoklad").Value & "") < 1 Then
                e.Row.Cells("CisloDokladu").Hidden = True
            End If

            If Val(e.Row.Cells("IDVydejka").Value & "") < 1 Then
                e.Row.Cells("CisloVydejky").Hidden = True
            End If

            If Val(e.Row.Cells("ID_Vratka").Value & "") < 1 Then
                e.Row.Cells("CisloVratky").Hidden = True
            End If

            If Val(e.Row.Cells("ID_Reklamace").Value & "") < 1 Then
                e.Row.Cells("CisloReklamace").Hidden = True
            End If


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Sets Cancel before closing, so a caller that opened the form with ShowDialog receives Cancel
    ''' as the result.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reruns the same query as the Aktualizovat toolbar key.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch()
        Nacist()
    End Sub


    ''' <summary>
    ''' Dispatches toolbar clicks by tool key, and unmatched keys do nothing. The card-opening keys
    ''' read IDs from the selected grid row through Grd.SelectedID and open a card only when that ID
    ''' is above zero.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbMain.ToolClick

        Select Case e.Tool.Key
            Case "Delete"
                Delete()
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                Export()
            Case "CreateReturnDoc"
                CreateReturnDoc()
            Case "SK"
                Dim SkladoveKarty As Integer = Me.Grd.SelectedID("ID_SkladKarta")
                If SkladoveKarty > 0 Then netCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(SkladoveKarty)
            Case "SKS"
                ' SKS and KPS get the group from the selected product through Produkt.IDSkupina
                ' rather than from the row's ID_Skupina column. SKS also passes the row's
                ' ID_Sklad, which is not checked before the call.
                Dim Skupina As Integer = netCore.Produkty.Produkt.IDSkupina(Me.Grd.SelectedID("ID_Produkt"))
                Dim Sklad As Integer = Me.Grd.SelectedID("ID_Sklad")
                If Skupina > 0 Then netCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(Skupina, Sklad)
            Case "PK"
                Dim Produkt As Integer = Me.Grd.SelectedID("ID_Produkt")
                If Produkt > 0 Then netCore.Produkty.Produkt.GetNew.Open(Produkt)
            Case "KPS"
                Dim Skupina As Integer = netCore.Produkty.Produkt.IDSkupina(Me.Grd.SelectedID("ID_Produkt"))
                If Skupina > 0 Then netCore.Produkty.Skupina.GetNew.Open(Skupina)
        End Select

    End Sub

End Class
