''' <summary>
''' Lists stock receipts and warehouse transfers in a grid where the user can search them, open a
''' receipt or its linked tax document, export the list and re-post selected receipts. The
''' constructor registers the searchable fields with the caption bar. Nacist builds the SQL text,
''' lets the caption bar add its date and text filters, wraps the result in a sort and hands it to
''' the grid for asynchronous loading. Grid events then set up the column layout and decorate each
''' row, while the load start and end events lock the toolbar and caption bar until loading
''' finishes. Reloads come from a caption search, the refresh tool or a broadcast update event, and
''' the Edit tool's enabled state follows the row selection.
''' </summary>
Public Class AX_Seznam_Prijemky
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The second argument of each search column must match a column alias produced by the
        ' query in Nacist, because the caption bar builds its filter conditions from these names.
        Me.IxlezaCaption1.AddSearchColumn("Číslo příjemky", "Cislo")
        Me.IxlezaCaption1.AddSearchColumn("Dodavatel", "Dodavatel")
        Me.IxlezaCaption1.AddSearchColumn("Druh příjmu", "DruhPrijmu", False)
        Me.IxlezaCaption1.AddSearchColumn("Sklad", "Sklad", False)
        Me.IxlezaCaption1.AddSearchColumn("Středisko", "Stredisko", False)
        Me.IxlezaCaption1.AddSearchColumn("Daňový doklad", "DokladDanovy", False)
        ' Datum is registered as a date column so that SQL_GetDateQry in Nacist can filter
        ' receipts by date range, separately from the text columns above.
        Me.IxlezaCaption1.AddDateColumn("Datum příjmu", "Datum")

    End Sub

    ''' <summary>
    ''' Receives application-wide private events; the handler below reloads the list when an update
    ''' is announced.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(True)

    ''' <summary>
    ''' Detaches the handler before disposing the event source so that no update event can reach a
    ''' form that is being torn down.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'odstraneni Handleru kliknuti na prikaz
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf eh_NewPrivateEvent
        'Nasledne uvolneni tridy
        SystemEvents.Dispose()
    End Sub

    Private Sub eh_NewPrivateEvent(ByVal IDEvent As Core.NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        ' An event can still arrive during disposal, and reloading would then touch a disposed
        ' grid.
        If Me.IsDisposed Then Exit Sub
        Select Case IDEvent
            Case Core.NETCore.Events.Enums.EventsPrivate.VyhlaseniAktualizace
                Nacist()
        End Select
    End Sub

    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Rebuilds the query from the current filters and user rights on every call and starts an
    ''' asynchronous grid load. Any exception is passed to the shared error handler, so a failed
    ''' reload leaves the current grid contents in place.
    ''' </summary>
    Sub Nacist()
        Try
            ' The first six selected columns are the ones Grd_InitializeLayout hides by index, so
            ' their order must not change. JeZauctovano is the constant 1 for every row, so every
            ' row gets the lock image. Castka takes CastkaNakup, the sum of abs(unit purchase
            ' price) times quantity received: items priced -10 x 3 and 5 x 2 give 30 + 10 = 40.
            ' Receipts with no items get NULL sums. The tax document is the highest ID_Doklad
            ' among the receipt's items. A receipt with no currency falls back to the main
            ' business currency, with any single quotes doubled for the SQL literal. Users without
            ' the all-cost-centres right see only their session's cost centre.
            Dim Qry As String = "SELECT " & _
                     "     DOKLADY_Prijemky.ID, " & _
                     "             DOKLADY_Prijemky.ID_Sklad, " & _
                     "             DOKLADY_Prijemky.ID_Stredisko, " & _
                     "             DOKLADY_Prijemky.ID_Dodavatel, " & _
                     "             DOKLADY_Danove.ID as IDDanovyDoklad ,  " & _
                     "          1 as JeZauctovano ," & _
                     "          '' as Zauctovano," & _
                     "          CASE WHEN ID_Typ=1 THEN 'Příjemka' WHEN ID_Typ=4 THEN 'Převod ze skladu' ELSE '' END as Typ , " & _
                     "          DOKLADY_Prijemky.Cislo, " & _
                     "             DOKLADY_CIS_Druhy.Nazev as DruhDokladu ,  " & _
                     "           DOKLADY.Cislo_Dokladu ," & _
                     "              DruhyDanove.Nazev as DruhDokladuDanovy , " & _
                     "          DOKLADY_Danove.Cislo_Dokladu as DokladDanovy , " & _
                     "          DOKLADY_Danove.Cislo_Interni as DokladDanovyInterni , " & _
                     "          DOKLADY_Danove.Datum as DokladDanovyDatum , " & _
                     "          DOKLADY_Prijemky.Datum, " & _
                     "              year(DOKLADY_Prijemky.Datum) as Rok , " & _
                     "          month(DOKLADY_Prijemky.Datum) as Mesic , " & _
                     "       std_Kontakty.Nazev_Firmy AS Dodavatel, " & _
                     "         DOKLADY_CIS_Druh_Prijmu.Nazev as DruhPrijmu," & _
                     "             '(' + PROVOZOVNY_CIS_Sklady.Number + ')' + ' ' + PROVOZOVNY_CIS_Sklady.Name AS Sklad, " & _
                     "             '(' + PROVOZOVNY_CIS_Strediska.Number + ')' + ' ' + PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko, " & _
                     "           SOUCET.CastkaNakup as Castka , " & _
                     "           SOUCET.CastkaSklad as CastkaSklad , " & _
                     "           isnull(a_Ciselnik.Val_2,'" & Replace(CStr(Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, 2)), "'", "''") & "') as Mena, " & _
                     "           std_Uzivatele.Uzivatel " & _
                     "FROM       DOKLADY_Prijemky with (nolock) " & _
                     "					LEFT OUTER JOIN " & _
                     "					std_Uzivatele with (nolock) " & _
                     "					ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID " & _
                     "					LEFT OUTER JOIN " & _
                     "					PROVOZOVNY_CIS_Sklady with (nolock) " & _
                     "					ON DOKLADY_Prijemky.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID " & _
                     "					LEFT OUTER JOIN " & _
                     "					PROVOZOVNY_CIS_Strediska with (nolock) " & _
                     "					ON DOKLADY_Prijemky.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & _
                     "					LEFT OUTER JOIN " & _
                     "					std_Kontakty with (nolock) ON DOKLADY_Prijemky.ID_Dodavatel = std_Kontakty.ID " & _
                     "					LEFT OUTER JOIN " & _
                     "					DOKLADY_CIS_Druh_Prijmu " & _
                     "					ON DOKLADY_Prijemky.ID_DruhPrijmu=DOKLADY_CIS_Druh_Prijmu.ID " & _
                     "" & _
                     "           LEFT OUTER JOIN " & _
                     "           (SELECT Sum(abs(Cena_MJ_Nakupni) * Mnozstvi_Prijem) as CastkaNakup , Sum(Cena_Celkem_PoSleve) as CastkaSklad , Sum(Cena_Celkem_PoSleve) as Castka , ID_Prijemka FROM DOKLADY_Polozky with(nolock) GROUP BY ID_Prijemka) SOUCET " & _
                     "           ON DOKLADY_Prijemky.ID=SOUCET.ID_Prijemka " & _
                     "" & _
                     "           LEFT OUTER JOIN " & _
                     "           a_Ciselnik with (nolock)  " & _
                     "           ON DOKLADY_Prijemky.ID_Mena=a_Ciselnik.ID " & _
                     "           LEFT JOIN DOKLADY with (nolock) ON DOKLADY_Prijemky.ID_Doklad=DOKLADY.ID " & _
                     "           LEFT JOIN DOKLADY_CIS_Druhy  with (nolock) ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID " & _
                     "	        LEFT JOIN " & _
                     "           (SELECT ID_Prijemka, max(ID_Doklad) as ID_Doklad, Count(ID_Doklad) as PocetDokladu FROM DOKLADY_Polozky  with (nolock)  GROUP BY ID_Prijemka) DOKLADY_Polozky " & _
                     "           ON DOKLADY_Prijemky.ID=DOKLADY_Polozky.ID_Prijemka " & _
                     "           LEFT JOIN " & _
                     "           DOKLADY DOKLADY_Danove with (nolock) ON DOKLADY_Polozky.ID_Doklad=DOKLADY_Danove.ID " & _
                     "           LEFT JOIN DOKLADY_CIS_Druhy DruhyDanove with (nolock)  ON DOKLADY_Danove.ID_DruhDokladu=DruhyDanove.ID " & _
                     "WHERE      (ID_Typ=" & CStr(Core.NETCore.Warehouse.Enums.TypyPriloh.Prijemka) & " OR " & _
                     "                   ID_Typ=" & CStr(Core.NETCore.Warehouse.Enums.TypyPriloh.Prevod) & ") " & _
                     "               " & IIf(Core.NETCore.Users.User.ZobrazitVsechnaStrediska, "", " AND DOKLADY_Prijemky.ID_Stredisko=" & CStr(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko) & "")
            ' The caption bar adds its date filter and then its text filter to the query; both
            ' must run before the ORDER BY wrapper below.
            Qry = Me.IxlezaCaption1.SQL_GetDateQry(Qry)
            Qry = Me.IxlezaCaption1.SQL_GetTextQry(Qry)

            ' Sorting is placed in an outer select around the filtered query, so whatever the
            ' caption bar added stays inside the derived table and the ORDER BY comes last.
            Qry = "SELECT * from (" + Qry + ") DTBLORDER ORDER BY DokladDanovy,Cislo "

            ' Loading runs asynchronously; the OnAsyncLoadStart and OnAsyncLoadEnd handlers
            ' disable and re-enable the controls around it.
            Me.Grd.LoadDataAsync(Qry, True, Me.ParentForm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Column keys used here must match the aliases in the query in Nacist; a missing key would
    ''' throw during layout.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Clicking selects whole rows, and extended selection allows several receipts to be picked
        ' for the Predkontace action.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 2

        ' The tax document number is shown as a button that opens the document (see
        ' Grd_ClickCellButton); Export temporarily clears this style.
        e.Layout.Bands(0).Columns("DokladDanovy").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        e.Layout.Bands(0).Columns("DokladDanovy").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button

        ' Indexes 0 to 5 are ID, ID_Sklad, ID_Stredisko, ID_Dodavatel, IDDanovyDoklad and
        ' JeZauctovano in the query's column order; they stay in the data for code but are not
        ' shown.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True

        e.Layout.Bands(0).Columns("Cislo").Header.Caption = Core.Translator.LocalizedString(1381)
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Core.Translator.LocalizedString(1382)
        e.Layout.Bands(0).Columns("DruhPrijmu").Header.Caption = Core.Translator.LocalizedString(1383)
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Core.Translator.LocalizedString(1384)
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = Core.Translator.LocalizedString(1385)
        e.Layout.Bands(0).Columns("Sklad").Header.Caption = Core.Translator.LocalizedString(1386)
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = Core.Translator.LocalizedString(1387)
        e.Layout.Bands(0).Columns("Castka").Header.Caption = Core.Translator.LocalizedString(1388)
        ' This caption is a fixed Czech text rather than a LocalizedString lookup like the other
        ' headers.
        e.Layout.Bands(0).Columns("CastkaSklad").Header.Caption = "Částka skladová"
        e.Layout.Bands(0).Columns("Mena").Header.Caption = Core.Translator.LocalizedString(1389)

        e.Layout.Bands(0).Columns("DruhDokladu").Header.Caption = Core.Translator.LocalizedString(1390)
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Core.Translator.LocalizedString(1391)
        e.Layout.Bands(0).Columns("Rok").Header.Caption = Core.Translator.LocalizedString(1392)
        e.Layout.Bands(0).Columns("Mesic").Header.Caption = Core.Translator.LocalizedString(1393)
        e.Layout.Bands(0).Columns("DruhDokladuDanovy").Header.Caption = Core.Translator.LocalizedString(1394)
        e.Layout.Bands(0).Columns("DokladDanovy").Header.Caption = Core.Translator.LocalizedString(1395)
        e.Layout.Bands(0).Columns("DokladDanovyInterni").Header.Caption = Core.Translator.LocalizedString(1396)
        e.Layout.Bands(0).Columns("DokladDanovyInterni").Width = 110


        e.Layout.Bands(0).Columns("Cislo").Format = ""
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("DruhPrijmu").Format = ""
        e.Layout.Bands(0).Columns("Uzivatel").Format = ""
        e.Layout.Bands(0).Columns("Dodavatel").Format = ""
        e.Layout.Bands(0).Columns("Sklad").Format = ""
        e.Layout.Bands(0).Columns("Stredisko").Format = ""
        ' With this format the two amount columns show thousands separated by spaces and two
        ' decimals, e.g. 1234567.5 as 1 234 567.50.
        e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("CastkaSklad").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Mena").Format = ""

        e.Layout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("DruhPrijmu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Sklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Stredisko").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("CastkaSklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        ' Sets the default left-to-right column order; columns not listed keep the grid's own
        ' placement.
        e.Layout.Bands(0).Columns("Cislo").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Dodavatel").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("DruhPrijmu").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Sklad").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Castka").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Mena").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Uzivatel").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Rok").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Mesic").Header.VisiblePosition = 13

        e.Layout.Bands(0).Columns("Cislo").Width = 100
        e.Layout.Bands(0).Columns("Datum").Width = 100
        e.Layout.Bands(0).Columns("DruhPrijmu").Width = 130
        e.Layout.Bands(0).Columns("Uzivatel").Width = 150
        e.Layout.Bands(0).Columns("Dodavatel").Width = 200
        e.Layout.Bands(0).Columns("Sklad").Width = 120
        e.Layout.Bands(0).Columns("Stredisko").Width = 120
        e.Layout.Bands(0).Columns("Castka").Width = 80
        e.Layout.Bands(0).Columns("CastkaSklad").Width = 80
        e.Layout.Bands(0).Columns("Mena").Width = 40

        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Name = "Arial"

        ' Zauctovano carries no data (the query returns an empty string); its header shows only a
        ' lock icon, and the cells get the icon in Grd_InitializeRow.
        e.Layout.Bands(0).Columns("Zauctovano").Header.Caption = ""
        e.Layout.Bands(0).Columns("Zauctovano").Header.Appearance.Image = My.Resources.lock_16
        e.Layout.Bands(0).Columns("Zauctovano").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Zauctovano").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Bands(0).Columns("Zauctovano").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
        ' This shares position 1 with Cislo set above; it is assigned later.
        e.Layout.Bands(0).Columns("Zauctovano").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Zauctovano").Width = 30
        e.Layout.Bands(0).Columns("Zauctovano").MinWidth = 30
        e.Layout.Bands(0).Columns("Zauctovano").LockedWidth = True

        ' Adds sum footers for both amount columns, formatted like the column numbers.
        Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka", Core.IxleZaGrid.SummaryField.SummaryFormat.NumberColumnFormat)
        Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CastkaSklad", Core.IxleZaGrid.SummaryField.SummaryFormat.NumberColumnFormat)

        ' Runs after all defaults are set, with a fixed key for this list's stored layout.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SKLADOVE_PRIJEMKY_VB52_7_1_290")
    End Sub

    ''' <summary>
    ''' Runs once for each row loaded into the grid; errors are reported and do not stop the load.
    ''' </summary>
    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' A NULL ID becomes an empty string, and Val gives 0, so receipts without a linked tax
            ' document get no document button.
            If Val(e.Row.Cells("IDDanovyDoklad").Value & "") < 1 Then
                e.Row.Cells("DokladDanovy").Hidden = True
            End If

            ' The shared appearance is created on the first row and reused for every later row
            ' instead of building one per row.
            If Me.Grd.DisplayLayout.Appearances.Exists("JeZauctovanoCell") = False Then
                Dim ap As New Infragistics.Win.Appearance("JeZauctovanoCell")
                ap.Image = My.Resources.lock_16
                ap.ImageHAlign = Infragistics.Win.HAlign.Center
                Me.Grd.DisplayLayout.Appearances.Add(ap)
            End If

            ' The query always returns 1 here, so this condition is met for each row.
            If Val(e.Row.Cells("JeZauctovano").Value & "") = 1 Then
                e.Row.Cells("Zauctovano").Appearance = Me.Grd.DisplayLayout.Appearances("JeZauctovanoCell")
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Edit is enabled only while at least one row is selected; it is called after key presses,
    ''' mouse clicks, selection changes and the end of a load.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Me.Grd.Selected.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False

        End If
    End Sub

    Private Sub Grd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Reloads the list with the current filters, like a caption search.
    ''' </summary>
    Private Sub AxFindBar1_Find(e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar commands by tool key; Edit and Grd_OnEdit open the same receipt.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Edit"
                Core.NETCore.Warehouse.Prijemka.GetNew.Open(Me.Grd.SelectedID)
            Case "Export"
                ' Export needs the basic export right; without it the tool does nothing further.
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Users.Enums.ZakladniPravo.Export) Then Exit Sub
                Export()
            Case "Aktualizovat"
                Nacist()
            Case "Predkontace"
                ' Only supervisors may re-post; other users get an information message and nothing
                ' is changed.
                If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Ixleza.Controls.UI.MsgboxTranslated(Core.Translator.LocalizedString(927), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                ' After confirmation, each selected receipt is re-posted one at a time by its ID,
                ' and progress is reported as the current index out of the selected count.
                If Ixleza.Controls.UI.MsgboxTranslated(Core.Translator.LocalizedString(928) & vbCrLf & Core.Translator.LocalizedString(929), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress(Grd.Selected.Rows.Count, i, Core.Translator.LocalizedString(1397))
                        Core.NETCore.Accounting.Uctovani.PreuctovatPrijemku(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                    Next
                    Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Clears the button style on the tax document column before the grid is exported, then
    ''' restores the same style as Grd_InitializeLayout.
    ''' </summary>
    Private Sub Export()
        Me.Grd.DisplayLayout.Bands(0).Columns("DokladDanovy").Style = Nothing
        Core.NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
        Me.Grd.DisplayLayout.Bands(0).Columns("DokladDanovy").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Me.Grd.DisplayLayout.Bands(0).Columns("DokladDanovy").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
    End Sub

    ''' <summary>
    ''' Opens the linked tax document when its button is clicked, only for rows whose IDDanovyDoklad
    ''' is above zero.
    ''' </summary>
    Private Sub Grd_ClickCellButton(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton
        Try
            If e.Cell.Column.Key = "DokladDanovy" Then
                If Val(e.Cell.Row.Cells("IDDanovyDoklad").Value & "") > 0 Then
                    Core.NETCore.Doklady.UniversalController.Open(CInt(e.Cell.Row.Cells("IDDanovyDoklad").Value))
                End If
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' A search in the caption bar reloads the list so the new filter values go into the query.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Re-enables the toolbar and caption bar after loading, then updates the Edit tool for
    ''' whatever selection the new data has.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        UltraToolbarsManager1.Enabled = True
        Me.IxlezaCaption1.Enabled = True
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The toolbar and caption bar stay disabled while a load runs, so no second search or refresh
    ''' can start until it ends.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        UltraToolbarsManager1.Enabled = False
        Me.IxlezaCaption1.Enabled = False
    End Sub

    ''' <summary>
    ''' Editing from the grid opens the selected receipt, the same as the Edit tool.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Core.NETCore.Warehouse.Prijemka.GetNew.Open(Me.Grd.SelectedID)
    End Sub
End Class
