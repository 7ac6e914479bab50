''' <summary>
''' Lists the stock cards of the session's current warehouse in a grid that loads asynchronously,
''' and runs the actions taken on them. Nacist builds one SQL query from fixed columns plus optional
''' columns and joins, wraps it once for each active filter in the shared Filtr instance, and hands
''' it to the grid. The grid's start and end events lock and unlock the bars and refresh the toolbar
''' state. Reloads come from form load, search, the toolbar, the filter and merge dialogs, sRefresh,
''' and a private event announcing a new warehouse. Toolbar clicks dispatch to add, edit, delete,
''' export, import, transfer proposal and label printing, which read the selected rows' cells by
''' column alias, so those aliases must stay in the query.
''' </summary>
Public Class frmList_Karty
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Declared WithEvents so the Handles clause on eh_NewPrivateEvent can bind to it. The form
    ''' owns this handler object: ThisDisposed detaches the handler and disposes the object.
    ''' </summary>
    Private WithEvents SystemEvents As Core.NETCore.Events.FormPrivateEventsHandler = New Core.NETCore.Events.FormPrivateEventsHandler(True)
    ''' <summary>
    ''' Holds the filter state for the whole life of the form. The filter dialog receives this same
    ''' instance, and every Nacist call reads its current values to decide which columns, joins and
    ''' wrapping WHERE clauses to add.
    ''' </summary>
    Private iFilterSetting As Filtr = New Filtr()
    Sub New()
        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte nějaké funkce inicializace po volání InitializeComponent().
        Me.IFormMainBar1.AddSearchColumn("Skladové číslo", "Kod_Zbozi")
        ' The caption matches the grid header set in Grd_InitializeLayout, and the field name is
        ' the alias the SELECT in Nacist gives the parent group's code.
        Me.IFormMainBar1.AddSearchColumn("Katalogové číslo" & vbCrLf & "(číslo skupiny)", "Kod_Skupiny")
        ' Znacka is the alias the query gives the parent group's TecDoc_BrandName, not a column of
        ' the card itself.
        Me.IFormMainBar1.AddSearchColumn("Výrobce/značka", "Znacka")

        ' Adds a plain menu, not a drop-down, to the main bar to show the warehouse name. Nacist
        ' looks it up by the key "WhsName" and sets its text on every load, so the key here and
        ' there must match.
        Dim whsMenu As New Ixleza.Controls.IFormMainBarCustomMenu
        whsMenu.IsDropDown = False
        whsMenu.Key = "WhsName"
        Me.IFormMainBar1.CustomMenus.Add(whsMenu)
    End Sub
    ''' <summary>
    ''' Runs when the form is disposed. It detaches the private event handler before disposing the
    ''' handler object, so no later warehouse-change event calls into this form.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf eh_NewPrivateEvent
        SystemEvents.Dispose()
    End Sub
    ''' <summary>
    ''' Reacts only to the event saying a new warehouse was set; every other private event is
    ''' ignored. The IsDisposed guard stops a late event from rebuilding the grid on a form that is
    ''' already disposed.
    ''' </summary>
    Private Sub eh_NewPrivateEvent(ByVal IDEvent As Core.NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        If Me.IsDisposed Then Exit Sub
        'nově je nastaven nový sklad => Načte form .
        If IDEvent = Core.NETCore.Events.Enums.EventsPrivate.Sklad_NastavenNovySklad Then Nacist()
    End Sub
    ''' <summary>
    ''' Public entry point that lets other code reload the list with the current filter and
    ''' warehouse.
    ''' </summary>
    Public Sub sRefresh()
        Nacist()
    End Sub
    ''' <summary>
    ''' Raised by the grid when an asynchronous load starts. Disabling the main bar and toolbar
    ''' stops a second search, filter or action from starting on rows that are still being replaced.
    ''' </summary>
    Private Sub BGLoader_AsyncOperationBegin() Handles IxleZaGrid1.OnAsyncLoadStart
        Me.IFormMainBar1.Enabled = False
        Me.UltraToolbarsManager1.Enabled = False
    End Sub

    Private Sub BGLoader_AsyncOperationEnd() Handles IxleZaGrid1.OnAsyncLoadEnd
        ' Resizes the columns to the data that has just arrived, then re-enables the bars.
        ' Set_Tlacitka runs last so the Edit, Delete and transfer buttons reflect the selection in
        ' the new rows.
        Me.IxleZaGrid1.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None, True)
        Me.IFormMainBar1.Enabled = True
        Me.UltraToolbarsManager1.Enabled = True
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Builds the query in a fixed order: the base column list, optional sales and purchase
    ''' columns, the position-count column, the FROM joins, optional period joins, and the warehouse
    ''' WHERE. Each enabled filter then nests the whole statement as a derived table, the main bar
    ''' processes the text, and the grid loads it asynchronously. Any exception while building is
    ''' passed to the error handler and nothing is loaded.
    ''' </summary>
    Public Sub Nacist()
        Try
            ' The warehouse shown in the main bar and the one used in the WHERE clause both come
            ' from the same session IDSklad, so the caption always names the warehouse whose cards
            ' are listed.
            Me.IFormMainBar1.CustomMenus("WhsName").Text = Core.NETCore.Warehouse.Sklady.Name(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
            'Nacteni hlavni gridu
            Dim _sql As String
            ' Archivace is 1 when the stock product is archived; otherwise it takes the flag of
            ' the std product. For example, SKLAD null and std 1 gives 1, and SKLAD 0 and std 0
            ' gives 0. MJ_Dispozice is FIFO stock minus reservations with nulls counted as 0, so
            ' 10 in stock with 3 reserved gives 7. Stav compares FIFO stock with Minimum_MJ; 5
            ' against 8 gives the translated "Pod minimem" text. Status uses only the std flag,
            ' and translated texts are placed directly into SQL string literals.
            _sql = "SELECT " &
                    "     SKLAD_Karty.ID, " &
                    "           SKLAD_Karty.ID_Produkt, " &
                    "           std_Produkty.Archivace as IDStatus, " &
                    "                      CASE WHEN isnull(SKLAD_Produkty.Archivace,0)=0 THEN CASE WHEN isnull(std_Produkty.Archivace,0) =1 THEN 1 ELSE 0 END ELSE 1 END as Archivace, " &
                    "                      SKLAD_Produkty.Kod_Zbozi , " &
                    "           SKLAD_Produkty.Cizi_Kod , " &
                    "           std_Produkty.Nazev_Polozky as Nazev1, " &
                    "           Skupiny.Kod_Zbozi as Kod_Skupiny, " &
                    "           Skupiny.TecDoc_BrandName as Znacka , " &
                    "           SKLAD_Produkty.ID_Dodavatel, " &
                    "           SYSTEM_Kontakty.JeDodavatel_Zkratka  as Zkratka, " &
                    "				Dodavatel.Nazev as NazevDodavatele , " &
                    "          std_Produkty.Nazev_Polozky + ' ' + isnull(Nazev2,'') as Nazev_Polozky, " &
                    "           std_Produkty.Sortiment , " &
                    "           SKLAD_Karty.Minimum_MJ, " &
                    "           SKLAD_Karty.Maximum_MJ, " &
                    "           isnull(MJ_FIFO,0.00)  as MJ_Skladem, " &
                    "           isnull(SKLAD_Karty.MJ_Rezervace, 0.00)  as MJ_Rezervace, " &
                    "           isnull(MJ_FIFO,0.00) - isnull(SKLAD_Karty.MJ_Rezervace, 0.00)  as MJ_Dispozice, " &
                    "           isnull(SKLAD_Produkty_MinMax.MJ_Min, 0.00) AS MJ_Min, " &
                    "           isnull(SKLAD_Produkty_MinMax.MJ_Max, 0.00) AS MJ_Max, " &
                    "           std_Produkty.MJednotka_Zkratka, " &
                    "           SKLAD_Karty.Pozice_Zjednodusena as Umisteni, " &
                    "           isnull(FIFO_Hodnota,0.0) as FIFO_Hodnota, " &
                    "            isnull(FIFO_Cena,0.0) as FIFO_Cena, " &
                    "            CASE " &
                    "				WHEN isnull(MJ_FIFO,0) < isnull(SKLAD_Karty.Minimum_MJ,0) THEN '" & Ixleza.Controls.TSaver.TranslateObject("Pod minimem") & "' " &
                    "				WHEN isnull(MJ_FIFO,0) > isnull(SKLAD_Karty.Minimum_MJ,0) THEN '" & Ixleza.Controls.TSaver.TranslateObject("Nad minimem") & "' " &
                    "				WHEN isnull(MJ_FIFO,0) = isnull(SKLAD_Karty.Minimum_MJ,0) THEN '" & Ixleza.Controls.TSaver.TranslateObject("Minimální zásoba") & "' " &
                    "				END as Stav , " &
                    "           CASE " &
                    "				WHEN std_Produkty.Archivace=1 THEN '" & Ixleza.Controls.TSaver.TranslateObject("Archivováno") & "' " &
                    "				ELSE '" & Ixleza.Controls.TSaver.TranslateObject("Aktivní") & "' " &
                    "End as Status, " &
                    "           SKLAD_Karty.LastInDate as DateIn , " &
                    "            SKLAD_Karty.LastOutDate as DateOut, " &
                    "            datediff(Day,SKLAD_Karty.LastOutDate, " &
                    "           GetDate()) as PocetDniBezPohybu, "

            'spočítá zostatek po konci období od zadaného datumu
            If iFilterSetting.Neprodane Then _sql &= "           isnull(ProdejZaObdobi.Mnozstvi,0) as ProdejZaObdobiMJ, "
            ' Each optional column here needs the matching LEFT JOIN added below under the same
            ' flag; otherwise the alias ProdejZaObdobi or NakupZaObdobi would not exist in the
            ' statement. Both columns are added whenever the flag is set, even when filtering as a
            ' whole is off.
            If iFilterSetting.Nakoupene Then _sql &= "           isnull(NakupZaObdobi.Mnozstvi,0) as NakupZaObdobiMJ, "

            ' The alias is spelled Ukzatel1 as written, and every fragment before the final
            ' CarovyKod column ends with a comma, so fragments must keep this order.
            _sql &= "           SKLAD_Karty.Ukazatel1 as Ukzatel1, "

            ' The position count is computed only when the warehouse keeps locations at card
            ' level; otherwise the column holds the text '-'.
            If Core.Setting.SettingForSkladProdukty.LocationLevel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = Core.Setting.SettingForSkladProdukty.WHLocationLevel.Karta Then
                Dim cSzlevel As Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu
                cSzlevel = Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                Select Case cSzlevel
                    Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Jednoducha_pozice
                        ' With simple positions, an empty Pozice_Zjednodusena gives 0 and any
                        ' other value gives 1.
                        _sql &= " CASE WHEN len(SKLAD_Karty.Pozice_Zjednodusena) = 0 THEN 0 ELSE 1 END as PocetPozic, "
                    Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Rozsirena_pozice_2
                        ' With extended positions, the count comes from the RozsirenaPozice
                        ' subquery of non-deleted rows in SKLAD_Karty_Pozice. A card with no such
                        ' rows has a null count, and this CASE turns it into 0.
                        _sql &= " CASE WHEN isnull(RozsirenaPozice.Pocet,0) = 0 THEN 0 ELSE RozsirenaPozice.Pocet END as PocetPozic, "
                    Case Else
                        _sql &= " '-' as PocetPozic, "
                End Select
            Else
                _sql &= " '-' as PocetPozic, "
            End If

            ' The inner JOIN to SKLAD_Produkty drops cards that have no product row. Skupiny is
            ' the set of level 1 products, joined through ID_Parent, so Kod_Skupiny, Znacka and
            ' CarovyKod come from the parent group. Min/max values are matched by warehouse and
            ' parent group, and supplier data comes from both SYSTEM_Kontakty and the
            ' v_KONTAKTY_Nazev view.
            _sql &= "   isnull(Skupiny.CarovyKod, '') AS CarovyKod " &
                    " FROM " &
                    "     SKLAD_Karty with (nolock) " &
                    "           JOIN " &
                    "            SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " &
                    "           LEFT JOIN " &
                    "            std_Produkty with (nolock) ON SKLAD_Produkty.ID_Parent=std_Produkty.ID " &
                    "           LEFT JOIN" &
                    "           SKLAD_Produkty_MinMax with (nolock) ON SKLAD_Produkty_MinMax.ID_Sklad = SKLAD_karty.ID_Sklad AND SKLAD_Produkty_MinMax.ID_Skupina = SKLAD_Produkty.ID_Parent " &
                    "           LEFT JOIN " &
                    "            SYSTEM_Kontakty with (nolock) ON SKLAD_Produkty.ID_Dodavatel=SYSTEM_Kontakty.ID " &
                   "           LEFT JOIN " &
                   "           (SELECT count(ID) as Pocet, ID_Skladkarta " &
                   "FROM SKLAD_Karty_Pozice " &
                   "WHERE Deleted <> 1 " &
                   "GROUP BY ID_SkladKarta) RozsirenaPozice ON SKLAD_Karty.ID = RozsirenaPozice.ID_SkladKarta " &
                    "           LEFT JOIN " &
                    "           (SELECT ID, Kod_Zbozi, ID_Nazev, TecDoc_BrandName, CarovyKod " &
                    "FROM SKLAD_Produkty with (nolock) " &
                    "WHERE ID_Level=1) Skupiny " &
                    "           ON SKLAD_Produkty.ID_Parent = Skupiny.ID " &
                    "			LEFT JOIN " &
                    "			v_KONTAKTY_Nazev as Dodavatel ON Dodavatel.ID=SKLAD_Produkty.ID_Dodavatel "


            'spočítá zostatek po konci období od zadaného datumu
            If iFilterSetting.Neprodane Then
                ' Sums the issued quantity per card over items whose header in DOKLADY_Prijemky
                ' falls between the chosen dates. The start gets 00:00:00 and the end 23:59:59, so
                ' the whole last day is included. Items with a null issued quantity are excluded
                ' before summing.
                _sql &= "           LEFT JOIN " &
                        "           (SELECT Sum(DOKLADY_Polozky.Mnozstvi_Vydej) as Mnozstvi, DOKLADY_Polozky.ID_SkladKarta " &
                        "FROM " &
                        "(SELECT Mnozstvi_Vydej, Mnozstvi_Prijem, ID_Prijemka, ID_SkladKarta " &
                        "FROM DOKLADY_Polozky with (nolock) " &
                        "WHERE Mnozstvi_Vydej is not null) DOKLADY_Polozky " &
                        "JOIN " &
                        "(SELECT ID " &
                        "FROM DOKLADY_Prijemky with (nolock) " &
                        "WHERE Datum>='" & Format(iFilterSetting.NeprodaneOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(iFilterSetting.NeprodaneDo, "dd.MM.yyyy") & " 23:59:59') DOKLADY_Prijemky" &
                        " ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID" &
                        " GROUP BY DOKLADY_Polozky.ID_SkladKarta) ProdejZaObdobi " &
                        "           ON ProdejZaObdobi.ID_SkladKarta = SKLAD_Karty.ID "

            End If

            If iFilterSetting.Nakoupene Then
                ' Same shape as the sales join above, but it sums the received quantity of items
                ' with a non-null Mnozstvi_Prijem in the purchase period.
                _sql &= "           LEFT JOIN " &
                        "           (SELECT Sum(DOKLADY_Polozky.Mnozstvi_Prijem) as Mnozstvi, DOKLADY_Polozky.ID_SkladKarta " &
                        "FROM " &
                        "(SELECT Mnozstvi_Vydej, Mnozstvi_Prijem, ID_Prijemka, ID_SkladKarta " &
                        "FROM DOKLADY_Polozky with (nolock) " &
                        "WHERE Mnozstvi_Prijem is not null) DOKLADY_Polozky " &
                        "JOIN " &
                        "(SELECT ID " &
                        "FROM DOKLADY_Prijemky with (nolock) " &
                        "WHERE Datum>='" & Format(iFilterSetting.NakoupeneOd, "dd.MM.yyyy") & " 00:00:00' " &
                        "AND " &
                        "Datum<='" & Format(iFilterSetting.NakoupeneDo, "dd.MM.yyyy") & " 23:59:59') DOKLADY_Prijemky" &
                        " ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID" &
                        " GROUP BY DOKLADY_Polozky.ID_SkladKarta) NakupZaObdobi " &
                        "           ON NakupZaObdobi.ID_SkladKarta = SKLAD_Karty.ID "
            End If


            ' This WHERE ends the base statement. All later filters wrap it from outside instead
            ' of extending this clause, which is why they can refer to computed aliases such as
            ' Stav-independent columns like PocetDniBezPohybu or Archivace.
            _sql &= "WHERE      SKLAD_Karty.ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad


            'Filtrování
            If iFilterSetting.Enabled Then
                ' When filtering is on, the info label turns into a warning and collects a text
                ' part for each active filter, so the user can see why cards may be missing.
                Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
                Dim _labeltext As String = "Filtrování výběru karet je zapnuto ("
                'Pokud je zapnuto filtrování podle dodavatele
                If iFilterSetting.Filter_Supplier Then
                    ' Each filter wraps the statement built so far as the derived table DTBL. With
                    ' supplier and brand both on, the result is SELECT * from (SELECT * from
                    ' (base) DTBL WHERE Zkratka Like ...) DTBL WHERE Znacka Like ..., and the
                    ' reused alias is allowed because each level has its own scope. Single quotes
                    ' in the name are doubled so they stay inside the LIKE literal, and the %
                    ' signs make it a substring match.
                    _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE Zkratka Like '%" & Replace(iFilterSetting.Filter_Supplier_Name, "'", "''") & "%' "
                    _labeltext &= "jen dodavatel :" & iFilterSetting.Filter_Supplier_Name & ","
                End If

                'Pokud je zapnuto filtrování podle značky
                If iFilterSetting.Filter_Brand Then
                    _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE Znacka Like '%" & Replace(iFilterSetting.Filter_Brand_Name, "'", "''") & "%'"
                    _labeltext &= "jen značka :" & iFilterSetting.Filter_Brand_Name & ","
                End If

                'Pokud je filtrování podle počtu dnů od posledního pohybu
                If iFilterSetting.Filter_NoMovementDay Then
                    ' Keeps cards whose last issue was at least the given number of days ago; for
                    ' example, 30 keeps a card last issued 45 days ago. Cards that have never been
                    ' issued have a null day count and drop out, because a comparison with null is
                    ' not true.
                    _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE PocetDniBezPohybu>=" & iFilterSetting.Filter_NoMovementDay_DaysCount & " "
                    _labeltext &= "naposled prodané před: " & iFilterSetting.Filter_NoMovementDay_DaysCount & " (dny),"
                End If

                'Pokud je filtrování podle data posledního pohybu
                If iFilterSetting.Filter_NoMovementDate Then
                    ' The date goes through cSQLDat instead of Format, so its SQL form comes from
                    ' that helper. Rows with a null DateOut are excluded for the same
                    ' null-comparison reason as above.
                    _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE DateOut<=" & Core.NETCore.Database.cSQLDat(iFilterSetting.Filter_NoMovementDate_LastDate) & " "
                    _labeltext &= "naposled prodané :" & Format(iFilterSetting.Filter_NoMovementDate_LastDate, "dd.MM.yyyy") & ","
                End If

                'Pokud jsou zapnuty jen karty s nulovým zůstatkem
                Select Case iFilterSetting.ViewNulled
                    Case Filtr.FilterBoolean.ShowFalse
                        ' Only ShowFalse filters here, keeping cards with positive FIFO stock; any
                        ' other value leaves zero and negative stock visible. This label part ends
                        ' with a space, not a comma.
                        _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE MJ_Skladem>0 "
                        _labeltext &= "jen s kladným zůstatkem "
                End Select

                'Pokud jsou vypnuté archivované karty
                'Pokud jsou zapnuty jen archivované karty
                Select Case iFilterSetting.ViewArchived
                    ' Uses the combined Archivace flag from the base query, so a card counts as
                    ' archived when either the stock product or the std product is archived. Any
                    ' value other than ShowTrue or ShowFalse adds no condition.
                    Case Filtr.FilterBoolean.ShowTrue
                        _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE Archivace=1"
                        _labeltext &= "jen archivované,"
                    Case Filtr.FilterBoolean.ShowFalse
                        _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE Archivace=0"
                        _labeltext &= "jen aktivní,"
                End Select

                'pokud je zapnuto filtrovaní podle čísla skupiny
                If iFilterSetting.ViewCardsNum Then
                    ' Both bounds are inclusive and are compared as text, not as numbers. For
                    ' example, a range from "100" to "200" also takes in "15", because "15" sorts
                    ' between them character by character.
                    _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE Kod_Skupiny>='" & Replace(iFilterSetting.ViewCardsNum_From, "'", "''") & "' AND Kod_Skupiny<='" & Replace(iFilterSetting.ViewCardsNum_To, "'", "''") & "'"
                    _labeltext &= "jen od kódu:" & iFilterSetting.ViewCardsNum_From & " do kódu:" & iFilterSetting.ViewCardsNum_To & ","
                End If

                'Pokud je zapnuto filtrování podle intervalu nákupní ceny
                If iFilterSetting.NakCena_OdDo_Zapnuto Then
                    ' An inclusive range on the FIFO unit price; cSQLnum produces the numeric
                    ' literals for both bounds.
                    _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE FIFO_Cena>=" & Core.NETCore.Database.cSQLnum(iFilterSetting.NakCena_Od) & " AND FIFO_Cena<=" & Core.NETCore.Database.cSQLnum(iFilterSetting.NakCena_Do)
                    _labeltext &= "jen skladová cena od:" & iFilterSetting.NakCena_Od & " do :" & iFilterSetting.NakCena_Do & ","
                End If

                'Filtrování podle stavu skladu
                If iFilterSetting.Minimum_OdDo_Zapnuto Then
                    ' An inclusive range on the card's own Minimum_MJ, not on the group minimum
                    ' MJ_Min.
                    _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE Minimum_MJ>=" & Core.NETCore.Database.cSQLnum(iFilterSetting.Minimum_Od) & " AND Minimum_MJ<=" & Core.NETCore.Database.cSQLnum(iFilterSetting.Minimum_Do)
                    _labeltext &= "minimum od:" & iFilterSetting.Minimum_Od & " do :" & iFilterSetting.Minimum_Do & ","
                End If

                'Filtrování podle stavu skladu
                If iFilterSetting.Maximum_OdDo_Zapnuto Then
                    ' An inclusive range on the card's own Maximum_MJ, not on the group maximum
                    ' MJ_Max.
                    _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE maximum_MJ>=" & Core.NETCore.Database.cSQLnum(iFilterSetting.Maximum_Od) & " AND maximum_MJ<=" & Core.NETCore.Database.cSQLnum(iFilterSetting.Maximum_Do)
                    _labeltext &= "maximum od:" & iFilterSetting.Maximum_Od & " do :" & iFilterSetting.Maximum_Do & ","
                End If

                'Filtrování podle počtu prodaných produktů za určité období
                If iFilterSetting.Neprodane Then
                    ' Keeps cards that had no sales in the period. The ISNULL in the column makes
                    ' cards with no matching issue items count as 0, so they are kept too.
                    _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE ProdejZaObdobiMJ=0"
                    _labeltext &= "Neprodané v období:" & Format(iFilterSetting.NeprodaneOd, "dd.MM.yyyy") & " do :" & Format(iFilterSetting.NeprodaneDo, "dd.MM.yyyy") & ","
                End If

                'Filtrování podle poctu nakoupených produktů za určité období
                If iFilterSetting.Nakoupene Then
                    ' Keeps only cards with a positive purchased quantity in the period; cards
                    ' with no purchase items have 0 and are dropped.
                    _sql = "SELECT * from (" & _sql & ") DTBL " & " WHERE NakupZaObdobiMJ > 0 "
                    _labeltext &= "Nakoupené v období:" & Format(iFilterSetting.NakoupeneOd, "dd.MM.yyyy") & " do :" & Format(iFilterSetting.NakoupeneDo, "dd.MM.yyyy") & ","
                End If

                ' Drops the last character, which is usually the trailing comma, and closes the
                ' parenthesis. For example, "...je zapnuto (jen archivované," becomes "...je
                ' zapnuto (jen archivované)". If no filter added text, the "(" itself is dropped
                ' and the label ends in " )".
                Me.InfoLabel1.SetInfoText(Mid(_labeltext, 1, _labeltext.Length - 1) & ")", 0)
                Me.InfoLabel1.Visible = True
            Else
                ' With filtering off, the warning text is cleared and the label hidden, so a text
                ' from an earlier filtered load does not remain.
                Me.InfoLabel1.ResetInfoText()
                Me.InfoLabel1.Visible = False
            End If



            ' The main bar gets the finished statement before loading. Its search columns,
            ' registered in the constructor, name the aliases Kod_Zbozi, Kod_Skupiny and Znacka
            ' that this SELECT produces.
            _sql = IFormMainBar1.SQL_GetTextQry(_sql)
            'Konec nacitani hlavni gridu
            Me.IxleZaGrid1.LoadDataAsync(_sql, True, Me.ParentForm)

        Catch ex As Exception
            ' Errors raised while the query is built are reported with the method name and end the
            ' reload. In that case the grid keeps whatever it showed before.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Runs whenever the grid builds its layout from loaded data. It sets default captions,
    ''' alignment and formats, adds the value summary, and then applies the stored appearance, which
    ''' can override these defaults.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None

        ' The first four columns are hidden by position, and in the SELECT order these are ID,
        ' ID_Produkt, IDStatus and Archivace. Reordering the start of the SELECT list would hide
        ' other columns.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns("ID_Dodavatel").Hidden = True
        e.Layout.Bands(0).Columns("Nazev1").Hidden = True

        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Skladové číslo"
        e.Layout.Bands(0).Columns("Kod_Skupiny").Header.Caption = "Katalogové číslo" & vbCrLf & "(číslo skupiny)"
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = "Výrobce/značka"
        e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Název"
        e.Layout.Bands(0).Columns("Minimum_MJ").Header.Caption = "Minumum" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("Maximum_MJ").Header.Caption = "Maximum" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("MJ_Skladem").Header.Caption = "Skladem" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("MJ_Rezervace").Header.Caption = "Rezervace" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("MJ_Dispozice").Header.Caption = "K dispozici" & vbCrLf & "(MJ)"

        e.Layout.Bands(0).Columns("MJ_Min").Header.Caption = "Minimum" & vbCrLf & "na skupině"
        e.Layout.Bands(0).Columns("MJ_Max").Header.Caption = "Maximum" & vbCrLf & "na skupině"

        e.Layout.Bands(0).Columns("Zkratka").Header.Caption = "Dodavatel" & vbCrLf & "(zkratka)"
        e.Layout.Bands(0).Columns("MJednotka_Zkratka").Header.Caption = "MJ"
        e.Layout.Bands(0).Columns("Umisteni").Header.Caption = "Umístění"
        ' The value and price headers get the currency abbreviation on a new line, taken from the
        ' current currency setting each time the layout is built.
        e.Layout.Bands(0).Columns("FIFO_Hodnota").Header.Caption = "Hodnota" & vbCrLf & Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        e.Layout.Bands(0).Columns("Stav").Header.Caption = "Stav"
        e.Layout.Bands(0).Columns("Status").Header.Caption = "Status"
        e.Layout.Bands(0).Columns("DateIn").Header.Caption = "Poslední" & vbCrLf & "příjem"
        e.Layout.Bands(0).Columns("DateOut").Header.Caption = "Poslední" & vbCrLf & "výdej"
        e.Layout.Bands(0).Columns("PocetDniBezPohybu").Header.Caption = "Dny" & vbCrLf & "bez pohybu"
        e.Layout.Bands(0).Columns("FIFO_Cena").Header.Caption = "Cena" & vbCrLf & Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        e.Layout.Bands(0).Columns("PocetPozic").Header.Caption = "Počet" & vbCrLf & "pozic"
        e.Layout.Bands(0).Columns("CarovyKod").Header.Caption = "Čárový" & vbCrLf & "kód"
        e.Layout.Bands(0).Columns("NazevDodavatele").Header.Caption = "Dodavatel" & vbCrLf & "(název)"
        e.Layout.Bands(0).Columns("MJ_Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Minimum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Maximum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MJ_Rezervace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MJ_Dispozice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MJ_Min").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MJ_Max").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("FIFO_Hodnota").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("FIFO_Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("DateIn").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("DateOut").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("PocetDniBezPohybu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("PocetPozic").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' Quantities show two decimals; FIFO value and price use a grouped pattern; dates show
        ' day.month.year; and the idle-day count shows no decimals.
        e.Layout.Bands(0).Columns("MJ_Skladem").Format = "#0.00"
        e.Layout.Bands(0).Columns("Minimum_MJ").Format = "#0.00"
        e.Layout.Bands(0).Columns("Maximum_MJ").Format = "#0.00"
        e.Layout.Bands(0).Columns("MJ_Rezervace").Format = "#0.00"
        e.Layout.Bands(0).Columns("MJ_Dispozice").Format = "#0.00"
        e.Layout.Bands(0).Columns("MJ_Min").Format = "#0.00"
        e.Layout.Bands(0).Columns("MJ_Max").Format = "#0.00"
        e.Layout.Bands(0).Columns("FIFO_Hodnota").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("FIFO_Cena").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("DateIn").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("DateOut").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("PocetDniBezPohybu").Format = "#0"

        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("MJ_Skladem").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' Adds a numeric sum of FIFO_Hodnota, so the footer shows the total stock value of the
        ' rows in the grid.
        Me.IxleZaGrid1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "FIFO_Hodnota", Core.IxleZaGrid.SummaryField.SummaryFormat.Cislo)

        ' The stored appearance is loaded under a fixed key after the defaults above are set, so
        ' saved column choices are applied on top of them.
        Me.CtlVzhled1.GridLayout.LoadVzhled(Me.IxleZaGrid1, "SKLADKARTY_SEZNAM_PODKARTY_V3-41546DFTGJEWRTE6549465")

        'toto je kvuli tomu, aby se to nezmenilo na false => protoze pokud uzivatel pouzije nastavovani sloupcu z formular,
        'tak se to nastavi na False podle sloupcu ve vzhledu z formulare, protoze u kolekce obsahuje kolekce sloupcu pouze visible nezakazane sloupce
        If e.Layout.Bands(0).Columns.Exists("ProdejZaObdobiMJ") Then e.Layout.Bands(0).Columns("ProdejZaObdobiMJ").Hidden = True
        ' Both period columns exist only when their filter flag was set at load time, so each is
        ' checked before it is hidden.
        If e.Layout.Bands(0).Columns.Exists("NakupZaObdobiMJ") Then e.Layout.Bands(0).Columns("NakupZaObdobiMJ").Hidden = True

    End Sub

    ''' <summary>
    ''' Colours the Status text orange when the raw std-level archive flag IDStatus is 1. Appending
    ''' "" turns a null cell value into an empty string, which Val reads as 0, and any error in a
    ''' row is ignored so one bad row does not stop the grid from filling.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        Try
            If Val(e.Row.Cells("IDStatus").Value & "") = 1 Then
                e.Row.Cells("Status").Appearance.ForeColor = Color.Orange
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Edit, Delete, Prevod and NavrhnoutPrevod are enabled only while at least one row is
    ''' selected. Add, Print, Export and the other tools are left unchanged.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Me.IxleZaGrid1.Selected.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Prevod").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("NavrhnoutPrevod").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Prevod").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("NavrhnoutPrevod").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the card-creation form through the form manager with this form as owner. The list is
    ''' not reloaded from here.
    ''' </summary>
    Private Sub Add()
        Dim addForm As New AddSkladKarta()
        Core.NETCore.UserInterface.FormManager.Show(addForm, Me)
    End Sub

    ''' <summary>
    ''' Every selected card is checked first. A single card that cannot be deleted shows a message
    ''' and stops before any confirmation, so nothing is deleted in that case. Only a Yes answer
    ''' deletes, and the list is reloaded afterwards; No and Cancel leave everything unchanged.
    ''' </summary>
    Private Sub Delete()
        For Each idKontrola As Integer In Me.IxleZaGrid1.SelectedIDs
            If Core.NETCore.Warehouse.SkladoveKarty.Karta.IsDeletable(idKontrola) = False Then
                Ixleza.Controls.UI.MsgboxTranslated("Kartu nelze odstranit.", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If
        Next

        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit označené záznamy?", MsgBoxStyle.YesNoCancel, Nothing, "") = MsgBoxResult.Yes Then
            For Each idKarta As Integer In Me.IxleZaGrid1.SelectedIDs
                Core.NETCore.Warehouse.SkladoveKarty.Karta.Delete(idKarta)
            Next
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the tool key. Any exception from an action, including one rethrown by the
    ''' transfer proposal, is caught at the end and shown as a message with the error description.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add" : Add()

                Case "Delete" : Delete()

                ' Opens the card whose ID column is in the selected row; the grid's own OnEdit
                ' event does the same.
                Case "Edit" : Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(Me.IxleZaGrid1.SelectedID("ID"))

                Case "Print" 'hlavní tlačítko

                Case "TiskMezistena"
                    Me.PrintMeziStena()

                Case "TiskStitku"
                    Me.PrintLabels()

                Case "Export"
                    ' Export runs only after the basic Export right is confirmed, and then exports
                    ' the grid as it is currently shown.
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Users.Enums.ZakladniPravo.Export) = False Then Exit Sub
                    Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)

                Case "Import"
                    ' Import checks access right 366 first and then opens the min/max import form;
                    ' a failed check exits with no other action.
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(366) = False Then Exit Sub
                    Dim importForm As New Import_MinMax
                    Core.NETCore.UserInterface.FormManager.Show(importForm, Me)

                Case "Filtr"
                    'Ziskam si aktualni nastaveni Fitru

                    Dim filterForm As New frmFiltrKaret(iFilterSetting)
                    ' The dialog works on the same Filtr instance that Nacist reads, so on OK the
                    ' reload uses whatever values that instance now holds. Cancel does not reload.
                    If filterForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        'načte stránku
                        Nacist()
                    End If

                Case "Merge"
                    Dim Forma As frmMergeStockCard
                    ' Merging cards is open only to supervisors, and the list is reloaded only
                    ' when the merge dialog returns OK.
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                        Forma = New frmMergeStockCard
                        If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
                            'načte stránku
                            Nacist()
                        End If
                    Else
                        Call Ixleza.Controls.UI.MsgboxTranslated("K provedení této operace musíte být členem skupiny SUPERVISOR.", MsgBoxStyle.Exclamation, Nothing, "")
                    End If

                Case "Aktualizovat" : Nacist()

                Case "Historie"
                    ' Opens the balance history of the session's warehouse as a modeless window
                    ' owned by the parent form.
                    Dim sd As New frmRozpisZustatkuSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                    sd.Show(Me.ParentForm)


                Case "NavrhnoutPrevod"
                    Dim idSklad As Integer = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
                    ' The picker is given the source warehouse and returns the chosen target
                    ' warehouse, cast to Integer. A value below 1 is taken to mean no choice, and
                    ' the method returns without a message.
                    Dim idSkladNovy As Integer = CType(Core.NETCore.Warehouse.UI.GelList_Sklady(-1, idSklad, False, "Převod na sklad", "Výběr cílového skladu pro převod položek ze skladových karet."), Integer)
                    If idSkladNovy < 1 Then
                        Exit Sub
                    End If
                    If idSkladNovy > 0 And idSklad > 0 Then
                        Core.NETCore.UserInterface.UI.TaskShow(Me.ParentForm, "Převod na jiný sklad", "Probíhá návrh převodu na sklad: " & Core.NETCore.Warehouse.Sklady.Name(idSkladNovy, True), "")

                        Dim idnewPrevod As Integer
                        Try
                        ' Creates the transfer header first and then one item for each selected
                        ' row. A row whose MJ_Skladem is 0 or less is skipped, but the header is
                        ' created even if every row is skipped. If anything fails, the progress
                        ' window is hidden and the error is rethrown to the outer handler, so the
                        ' window is never left on screen.
                        idnewPrevod = Core.NETCore.Warehouse.Transfer.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, idSkladNovy, "Automatizovaný převod se skladových karet")
                        Dim i As Integer
                        For i = 0 To Me.IxleZaGrid1.Selected.Rows.Count - 1
                            Dim idKarta As Integer = Val(Me.IxleZaGrid1.Selected.Rows(i).Cells("ID").Value & "")
                            ' The stock cell is read as text, with "" added so a null becomes
                            ' empty, and cSysnum turns that text into the quantity to transfer.
                            Dim mnozstvi As Double = Core.NETCore.Database.cSysnum(Me.IxleZaGrid1.Selected.Rows(i).Cells("MJ_Skladem").Value & "")
                            If mnozstvi > 0 Then
                                Core.NETCore.Warehouse.Transfer.CreateItemWithNoMove(idnewPrevod, idKarta, idSklad, idSkladNovy, mnozstvi, "Automatizovaný převod ze skladových karet")
                            End If

                        Next
                        Catch
                            Core.NETCore.UserInterface.UI.TaskHide()
                            Throw
                        End Try

                        Core.NETCore.UserInterface.UI.TaskHide()
                        ' The progress window is closed before the new transfer opens, so the
                        ' editor does not appear behind it.
                        Core.NETCore.Warehouse.Transfer.GetNew.Open(idnewPrevod)

                    ElseIf idSkladNovy < 1 Then
                        Call Ixleza.Controls.UI.MsgboxTranslated("Není nastaven cílový sklad převodu.", MsgBoxStyle.Exclamation, Nothing, "")
                        Exit Sub
                    ElseIf idSklad < 1 Then
                        ' Shown when the session has no valid source warehouse even though a
                        ' target was chosen.
                        Call Ixleza.Controls.UI.MsgboxTranslated("Není nastaven zdrojový sklad převodu. Doklad pravděpodobně není naskladněn.", MsgBoxStyle.Exclamation, Nothing, "")
                        Exit Sub
                    End If

            End Select
        Catch
            Call Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the list with the current filter; it has no Handles clause, so it runs only when
    ''' called.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    Public Event SelectID(ByVal ID As Integer)
    ''' <summary>
    ''' Double-click or the grid's own edit action opens the selected card, the same way the Edit
    ''' tool does.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(Me.IxleZaGrid1.SelectedID("ID"))
    End Sub

    ''' <summary>
    ''' Keeps the four selection-dependent buttons in step with each change of selection.
    ''' </summary>
    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Prints shelf labels for the selected rows after a printer dialog. The dialog must return a
    ''' template ID above -1 and a printer name other than the placeholder text; either one missing
    ''' stops with a message. The print-select setting decides which of the two ways below builds
    ''' the labels.
    ''' </summary>
    Private Sub PrintMeziStena()
        Dim aktivovatAutomatickouKontrolu As Boolean = True 'Jestli je zapnuto automatické kontrolni okno pro tisk

        If Me.IxleZaGrid1.Selected.Rows.Count = 0 Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Nemáte výbran žádný řádek pro tisk.", MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If

        ' 704 is passed to the printer dialog as is; the result is read from DialogResult after
        ' ShowDialog returns.
        Dim printerDialog As New Tisk_VyberTiskarnu(704)
        printerDialog.ShowDialog()
        If printerDialog.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Dim selectedPrinter As New Tisk_VyberTiskarnu.SelectedPrinter

            If printerDialog.SelectedPrinterForActualPrint.IDTiskopis > -1 Then
                selectedPrinter.IDTiskopis = printerDialog.SelectedPrinterForActualPrint.IDTiskopis
            Else
                Call Ixleza.Controls.UI.MsgboxTranslated("Nevybrali jste tiskopis pro tisk. Úloha nemůže pokračovat.", MsgBoxStyle.OkOnly, Nothing, "")
                Exit Sub
            End If
            If printerDialog.SelectedPrinterForActualPrint.NazevTiskarny <> "<---<není>--->" Then
                selectedPrinter.NazevTiskarny = printerDialog.SelectedPrinterForActualPrint.NazevTiskarny
            Else
                Call Ixleza.Controls.UI.MsgboxTranslated("Nevybrali jste tiskárnu pro tisk. Úloha nemůže pokračovat.", MsgBoxStyle.OkOnly, Nothing, "")
                Exit Sub
            End If
            selectedPrinter.PocetKopii = printerDialog.SelectedPrinterForActualPrint.PocetKopii

            Dim i As Integer = 0
            Dim idSkupina As Integer
            Dim idProdukt As Integer
            Dim idDodavatel As Integer
            Try
                Dim zobrazitReportSelect As Boolean = Core.Setting.SettingForPrint.ShowReportSelectDialogForStockLabelPrint
                ' False builds each label from product data. The other case is written with the
                ' local aktivovatAutomatickouKontrolu, which is always True, so it runs when the
                ' setting is True.
                Select Case zobrazitReportSelect
                    Case False

                        ' One label object is reused for every row. Each of its fields is
                        ' overwritten in the loop before the row is printed.
                        Dim stitek As New Core.Printing.StitekMeziStena

                        For i = 0 To Me.IxleZaGrid1.Selected.Rows.Count - 1

                            idProdukt = Me.IxleZaGrid1.Selected.Rows(i).Cells("ID_Produkt").Value
                            idDodavatel = Me.IxleZaGrid1.Selected.Rows(i).Cells("ID_Dodavatel").Value
                            idSkupina = Core.NETCore.Produkty.Produkt.IDSkupina(idProdukt)

                            ' When the product code is not a 10-character code starting with "A"
                            ' but the foreign code is, the foreign code is written into the
                            ' product code first. The label then reads that value.
                            If (Core.NETCore.Produkty.Produkt.KodProduktu(idProdukt).Length = 10 And Core.NETCore.Produkty.Produkt.KodProduktu(idProdukt).StartsWith("A")) = False Then
                                If Core.NETCore.Produkty.Produkt.CiziKodProduktu(idProdukt).Length = 10 And Core.NETCore.Produkty.Produkt.CiziKodProduktu(idProdukt).StartsWith("A") Then
                                    Core.NETCore.Produkty.Produkt.KodProduktu(idProdukt) = Core.NETCore.Produkty.Produkt.CiziKodProduktu(idProdukt)
                                End If
                            End If

                            stitek.Nazev = Core.NETCore.Produkty.Skupina.Nazev(idSkupina, False, False)

                            stitek.KodZbozi = Core.NETCore.Produkty.Produkt.KodProduktu(idProdukt)
                            ' In this path the barcode carries the same text as the product code.
                            stitek.CarKod = stitek.KodZbozi

                            Core.Printing.Print.PrintStitekMeziStenaOnLocal(selectedPrinter.IDTiskopis, selectedPrinter.NazevTiskarny, selectedPrinter.PocetKopii, "Štítek na polici", stitek, False)

                        Next i
                    Case aktivovatAutomatickouKontrolu
                        Dim stitek As Core.Printing.StitekMeziStena

                        For i = 0 To Me.IxleZaGrid1.Selected.Rows.Count - 1
                            ' Here the name is found from the card's ID through the product and
                            ' its group, and the code shown is the row's Cizi_Kod cell.
                            stitek.Nazev = Core.NETCore.Produkty.Skupina.Nazev(Core.NETCore.Produkty.Produkt.IDSkupina(Core.NETCore.Warehouse.SkladoveKarty.Karta.IDProdukt(Me.IxleZaGrid1.Selected.Rows(i).Cells("ID").Value)), False, False)
                            stitek.KodZbozi = Me.IxleZaGrid1.Selected.Rows(i).Cells("Cizi_Kod").Value
                            ' The barcode is "SK" followed by the card ID padded with zeros to
                            ' eight digits; for example, ID 1234 gives "SK00001234".
                            stitek.CarKod = "SK" & Trim(CStr(Me.IxleZaGrid1.Selected.Rows(i).Cells("ID").Value)).PadLeft(8, "0"c)
                            Core.Printing.Print.PrintStitekMeziStenaOnLocal(selectedPrinter.IDTiskopis, selectedPrinter.NazevTiskarny, selectedPrinter.PocetKopii, "Štítek na polici", stitek, False)
                        Next
                End Select
            Catch ex As Exception
                ' A failure while printing any row is reported once, and the remaining rows are
                ' not printed.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try

        End If

        Exit Sub
    End Sub

    ''' <summary>
    ''' Needs at least one selected row. The label dialog must return OK with a template ID above -1
    ''' and a printer name other than the placeholder. The copy mode and copy count are then passed
    ''' to PrintStitek.
    ''' </summary>
    Private Sub PrintLabels()
        If Me.IxleZaGrid1.Selected.Rows.Count = 0 Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Nemáte výbran žádný řádek pro tisk.", MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If
        Dim labelDialog As New Tisk_Stitky(203) 'štítek na polici
        If (labelDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then  'Zavolám formulář pro výběr tiskárny
            Dim selectedPrinter As New Tisk_Stitky.SelectedPrinter
            If labelDialog.SelectedPrinterForActualPrint.IDTiskopis > -1 Then
                selectedPrinter.IDTiskopis = labelDialog.SelectedPrinterForActualPrint.IDTiskopis
            Else
                Call Ixleza.Controls.UI.MsgboxTranslated("Nevybrali jste tiskopis pro tisk. Úloha nemůže pokračovat.", MsgBoxStyle.OkOnly, Nothing, "")
                Exit Sub
            End If
            If labelDialog.SelectedPrinterForActualPrint.NazevTiskarny <> "<---<není>--->" Then
                selectedPrinter.NazevTiskarny = labelDialog.SelectedPrinterForActualPrint.NazevTiskarny
            Else
                Call Ixleza.Controls.UI.MsgboxTranslated("Nevybrali jste tiskárnu pro tisk. Úloha nemůže pokračovat.", MsgBoxStyle.OkOnly, Nothing, "")
                Exit Sub
            End If
            selectedPrinter.Kopie = labelDialog.SelectedPrinterForActualPrint.Kopie
            selectedPrinter.PocetKopii = labelDialog.SelectedPrinterForActualPrint.PocetKopii

            PrintStitek(selectedPrinter)
        End If
    End Sub

    ''' <summary>
    ''' First confirms how many labels will be printed, depending on the copy mode. It then loads
    ''' the template and chooses one of two ways to print: building each label from product data, or
    ''' a document print keyed by the card ID. Any error in either way goes to the error handler.
    ''' </summary>
    Private Sub PrintStitek(ByVal selectedPrinter As Tisk_Stitky.SelectedPrinter)

        '' tisk
        Dim news_CarovyKodVal As Boolean = True

        Dim pocetPozadovanych As Integer = 0


        ' Only PodleStavuSkladu and PevnyPocet ask for confirmation; any other copy mode goes
        ' straight to printing with one label per card.
        Select Case selectedPrinter.Kopie
            Case Tisk_Stitky.Copies.PodleStavuSkladu
                'dialog pro zobrazení počtu štítků
                Dim kusuCelkem As Integer = 0
                Dim i As Integer = 0
                For i = 0 To Me.IxleZaGrid1.Selected.Rows.Count - 1
                    ' Adds up the stock of all selected rows for the message. The running total is
                    ' an Integer, so fractional stock values are rounded as they are added.
                    kusuCelkem = kusuCelkem + Core.NETCore.Database.cSysnum(CStr(Me.IxleZaGrid1.Selected.Rows(i).Cells("MJ_Skladem").Value))
                Next
                Dim kx As String

                kx = ""
                kx &= Ixleza.Controls.TSaver.TranslateObject("Dle vašeho výběru bude vytištěno: ")
                kx &= kusuCelkem
                kx &= Ixleza.Controls.TSaver.TranslateObject(" Ks štítků")
                kx &= Ixleza.Controls.TSaver.TranslateObject("Přejete si zahájit tiskovou úlohu?")
                kx &= vbNewLine

                If (MsgBox(kx, MsgBoxStyle.YesNo) = MsgBoxResult.No) Then
                    Exit Sub
                End If

            ' Shows rows times copies; for example, 3 selected rows with 4 copies each gives 12
            ' labels. A copy count of 0 or less exits without asking and without printing.
            Case Tisk_Stitky.Copies.PevnyPocet
                'dialog pro zobrazeni poctu stitku
                pocetPozadovanych = selectedPrinter.PocetKopii
                Dim x As String
                x = ""
                x &= Ixleza.Controls.TSaver.TranslateObject("Dle vašeho výběru bude vytištěno: ")
                x &= (Me.IxleZaGrid1.Selected.Rows.Count * pocetPozadovanych).ToString & vbNewLine
                x &= Ixleza.Controls.TSaver.TranslateObject("Přejete si zahájit tiskovou úlohu?")
                x &= vbNewLine

                If pocetPozadovanych > 0 Then
                    If (Ixleza.Controls.UI.MsgboxTranslated(x, MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.No) Then
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
        End Select

        Try
            Dim cIDTiskopis As Integer = selectedPrinter.IDTiskopis
            'Je nalezen report
            Dim rd As CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim cTextObject As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim canShowOptimalisatoin As Boolean = False
            Try
                ' Loads the template and looks for a report object named Kod_Cizi. Only if both
                ' succeed is the flag set to True; a missing object or a load error leaves it
                ' False.
                rd = Core.Printing.IO.GetReport(cIDTiskopis)
                cTextObject = rd.ReportDefinition.ReportObjects("Kod_Cizi")
                canShowOptimalisatoin = True
            Catch ex As Exception
                canShowOptimalisatoin = False
            End Try
            ' The case value is True when the print-select setting is on or the template has no
            ' Kod_Cizi object. The per-label branch below runs only when the setting is off and
            ' the object was found.
            Select Case Core.Setting.SettingForPrint.ShowReportSelectDialogForStockLabelPrint Or canShowOptimalisatoin = False
                Case False
                    If Me.IxleZaGrid1.Selected.Rows.Count > 0 Then

                        Dim i As Integer = 0
                        Dim IDSkupina As Integer = -1
                        Dim idProdukt As Integer
                        Dim idDodavatel As Integer
                        Dim printerName As String = ""
                        Dim stit As Core.Printing.ObsahStitku
                        Dim pocetStitkuKarta As String
                        For i = 0 To Me.IxleZaGrid1.Selected.Rows.Count - 1
                            ' IDSkupina holds the selected template ID here, not a product group,
                            ' and is passed on as the template to print with.
                            IDSkupina = selectedPrinter.IDTiskopis
                            idProdukt = Me.IxleZaGrid1.Selected.Rows(i).Cells("ID_Produkt").Value
                            idDodavatel = Me.IxleZaGrid1.Selected.Rows(i).Cells("ID_Dodavatel").Value
                            Dim idSkupinaStitek As Integer = Core.NETCore.Produkty.Produkt.IDSkupina(idProdukt)
                            printerName = selectedPrinter.NazevTiskarny
                            stit = Nothing
                            pocetStitkuKarta = ""

                            ' The unit text is "Q. 1" followed by field 3 of the code-list item
                            ' for the product's base unit.
                            stit.Jednotky = "Q. 1" & Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(idProdukt), 3)

                            ' Same code swap as in PrintMeziStena: a foreign code in the
                            ' 10-character "A" form replaces a product code that is not in that
                            ' form, before KodProduktu is read for the label.
                            If (Core.NETCore.Produkty.Produkt.KodProduktu(idProdukt).Length = 10 And Core.NETCore.Produkty.Produkt.KodProduktu(idProdukt).StartsWith("A")) = False Then
                                If Core.NETCore.Produkty.Produkt.CiziKodProduktu(idProdukt).Length = 10 And Core.NETCore.Produkty.Produkt.CiziKodProduktu(idProdukt).StartsWith("A") Then
                                    Core.NETCore.Produkty.Produkt.KodProduktu(idProdukt) = Core.NETCore.Produkty.Produkt.CiziKodProduktu(idProdukt)
                                End If
                            End If

                            stit.KodSkupiny = Core.NETCore.Produkty.Skupina.KodSkupiny(idSkupinaStitek)
                            stit.KodProduktu = Core.NETCore.Produkty.Produkt.KodProduktu(idProdukt)
                            stit.KodProduktuDodavatel = Core.NETCore.Partneri.Partner.ZkratkaDodavatele(idDodavatel)
                            stit.Znacka = Core.NETCore.Produkty.Skupina.Znacka(idSkupinaStitek)
                            stit.Nazev = Core.NETCore.Produkty.Skupina.Nazev(idSkupinaStitek, False, False)
                            ' Barcode and its printed text are both the product code as read after
                            ' the swap above.
                            stit.BarCode = stit.KodProduktu
                            stit.BarCodeText = stit.KodProduktu
                            stit.Umisteni = Core.Printing.Labels.GetUmisteni(idProdukt)
                            ' The foreign code goes on the label only if the supplier is set to
                            ' print it; otherwise the field is emptied.
                            If Core.NETCore.Partneri.Partner.TisknoutCiziKodNaSkladovyStitek(idDodavatel) = True Then
                                stit.KodCizi = Me.IxleZaGrid1.Selected.Rows(i).Cells("Cizi_Kod").Value
                            Else
                                stit.KodCizi = ""
                            End If
                            stit.Datum = Core.Printing.Print.GenerateLabelCode(Now.Date)

                            Dim docSettings As Core.[Shared].Setting.Structures.PrintDocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(IDSkupina)

                            ' After trimming both, a foreign code equal to the group code is
                            ' cleared, so the same code is not printed twice on one label.
                            If Trim(stit.KodCizi) = Trim(stit.KodSkupiny) Then
                                stit.KodCizi = ""
                            End If

                            ' Sets how many times this card's label is printed. PodleStavuSkladu
                            ' uses the row's stock, PevnyPocet uses the confirmed fixed count, and
                            ' any other mode prints once.
                            Select Case selectedPrinter.Kopie
                                Case Tisk_Stitky.Copies.PodleStavuSkladu
                                    pocetStitkuKarta = CStr(Me.IxleZaGrid1.Selected.Rows(i).Cells("MJ_Skladem").Value)
                                Case Tisk_Stitky.Copies.PevnyPocet
                                    pocetStitkuKarta = pocetPozadovanych
                                Case Else
                                    pocetStitkuKarta = 1
                            End Select

                            Dim j As Integer = 1
                            ' Each call prints one copy, so the loop sets the count. A count of 0
                            ' or less, converted with CInt, makes the loop run zero times.
                            For j = 1 To CInt(pocetStitkuKarta)
                                Core.Printing.Print.PrintStitekOnLocal(IDSkupina, printerName, "1", (Ixleza.Controls.TSaver.TranslateObject("Tisk skladového štítku")), stit, False)
                            Next
                        Next

                    End If

                ' The case value is True, so this branch runs whenever the expression above is
                ' True.
                Case news_CarovyKodVal

                    If Me.IxleZaGrid1.Selected.Rows.Count > 0 Then

                        Dim i As Integer = 0
                        Dim IDSkupina As Integer = -1
                        Dim printerName As String = ""
                        Dim docSettings As Core.[Shared].Setting.Structures.PrintDocumentSetting
                        Dim pocetStitkuKarta As String
                        IDSkupina = selectedPrinter.IDTiskopis
                        printerName = selectedPrinter.NazevTiskarny
                        ' Template, printer and document settings are read once, before the loop,
                        ' because they are the same for every row.
                        docSettings = Core.Setting.SettingForPrint.DocumentSetting(IDSkupina)
                        For i = 0 To Me.IxleZaGrid1.Selected.Rows.Count - 1
                            pocetStitkuKarta = ""

                            Select Case selectedPrinter.Kopie
                                Case Tisk_Stitky.Copies.PodleStavuSkladu
                                    pocetStitkuKarta = CStr(Me.IxleZaGrid1.Selected.Rows(i).Cells("MJ_Skladem").Value)
                                Case Tisk_Stitky.Copies.PevnyPocet
                                    pocetStitkuKarta = selectedPrinter.PocetKopii
                                Case Else
                                    pocetStitkuKarta = 1
                            End Select
                            ' Prints the document for the i-th entry of SelectedIDs, paired by
                            ' index with the i-th selected row that gave the count. The count is
                            ' passed as a single value instead of a loop, together with the
                            ' document name, user name, quality and paper source from the
                            ' settings.
                            Core.Printing.Print.Print(IDSkupina, docSettings.DocName, Me.IxleZaGrid1.SelectedIDs(i).ToString, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, printerName, pocetStitkuKarta, docSettings.Quality, docSettings.PaperSource)
                        Next
                    End If
                Case Else
                    'nebude se nic dít
                    Exit Sub
            End Select
        Catch ex As Exception
            ' An error from template loading, any label or any document print is reported once
            ' with the method name, and the remaining labels are not printed.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub frmList_Karty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first load happens when the form loads, using the default filter.
        Nacist()
    End Sub

    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        ' A search from the main bar rebuilds the whole query, so the search text is combined with
        ' the current filter and warehouse.
        Nacist()
    End Sub
End Class
