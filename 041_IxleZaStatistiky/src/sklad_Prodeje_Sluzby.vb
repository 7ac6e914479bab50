' Shows sold document items (excluding item types 1 and 999) in a filterable grid. Nacist builds
' one SQL query, narrows it by the user's role and by the search text and date range from the
' caption control, and hands it to the grid's asynchronous loader. Search on the caption triggers
' Nacist; the async start and end events lock and then unlock the caption and toolbar. After each
' load, and on every key or mouse action in the grid, SetTlacitka enables each toolbar tool only
' when the selected row holds the ID that tool opens. ToolClick and double-click then open the
' matching detail using the hidden ID columns of the first selected row.
Imports Core
Imports SummaryFormat = Core.IxleZaGrid.SummaryField.SummaryFormat
Imports Core.NETCore.Warehouse
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Users.AdvancedAccess

''' <summary>
''' Names the grid columns and registers the caption filters in New; all other behaviour runs from
''' grid, caption and toolbar events.
''' </summary>
Public Class sklad_Prodeje_Sluzby


    ''' <summary>
    ''' Jedinečný název pro tuto část
    ''' </summary>

    Public Shared ReadOnly Property sNAME() As String
        Get
            ' Passed as both name arguments to the access checks and the settings dialog in
            ' ToolClick.
            Return "SKLAD - Přehled prodejů služeb"
        End Get
    End Property


    ''' <summary>
    ''' Jedinečné ID pro tuto část
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            ' Key under which the Export and settings (Nastaveni) rights are checked, and the key
            ' opened by the advanced access dialog.
            Return "2F52A0BA-838C-11DF-806C-C545DFD72085"
        End Get
    End Property

    ''' <summary>
    ''' Načte data
    ''' </summary>
    Private Sub Nacist()

        ' Any exception raised while building or starting the query is reported through the shared
        ' error handler with this method's identity, and the grid keeps its previous content.
        Try
            Dim strSQL As String

            ' Starts from document items, with every other table LEFT JOINed under nolock. The
            ' WHERE on DOKLADY.ID_TypDokladu still drops items whose document row is missing,
            ' because a NULL never equals 2. PopisPolozky uses the product code and name when a
            ' product matched (isnull turns a missing ID into -1) and otherwise the item's own
            ' name. Missing purchase price becomes 0.00 and missing QuantityMJ becomes 1.
            ' Stredisko with Number 01 and Nazev Praha reads "[01] Praha"; with both NULL it reads
            ' "[] ". The gross (sDPH) columns multiply each net price by (1 + DPHSazba / 100). The
            ' select order matters, because the grid hides its first three columns by position.
            strSQL = "  select	DOKLADY_Polozky.ID , " & _
                    "		DOKLADY_Polozky.ID_Typ, " & _
                    " 		DOKLADY.ID as ID_Doklad, " & _
                    " 		CASE " & _
                    " 		WHEN	isnull(Sluzby.ID,-1) > 0 THEN Sluzby.Kod_Zbozi + ' ' + Sluzby.Nazev_2 " & _
                    " 		ELSE	DOKLADY_Polozky.Nazev_2 END as PopisPolozky, " & _
                    "		CASE " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 2 THEN 'Služba' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 3 THEN 'Majetek' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 4 THEN 'Spotřeba' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 5 THEN 'Materiál' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 7 THEN 'Ostatní' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 10 THEN 'AST záloha' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 9 THEN 'AST záloha' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 12 THEN 'Cenina' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 15 THEN 'Sleva na doklad' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 999 THEN 'Korekce' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 21 THEN 'Zálohová platba' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 30 THEN 'Výrobek (jednoduchý)' " & _
                    " 		WHEN	DOKLADY_Polozky.ID_Typ = 31 THEN 'Výrobek' " & _
                    " 		ELSE	'Jiný typ' END as TypPolozky, " & _
                    "		DOKLADY.Datum as DatumProdeje, " & _
                    "		DOKLADY_CIS_Druhy.Nazev as DruhDokladu, " & _
                    "		DOKLADY.Cislo_Dokladu as CisloDokladu, " & _
                    "		odberatel.Nazev as OdberatelNazev, " & _
                    "		odberatel.ICO as OdberatelICO, " & _
                    "		DOKLADY_Polozky.Mnozstvi_Vydej as Mnozstvi, " & _
                    "		isnull(Sluzby.Cena_Nakupni,0.00) as Cena_Nakupni, " & _
                    "		DOKLADY_Polozky.Cena_MJ , " & _
                    "		DOKLADY_Polozky.Cena_Celkem , " & _
                    "		DOKLADY_Polozky.Cena_MJ * (1 + DOKLADY_Polozky.DPHSazba / 100) as Cena_MJ_sDPH , " & _
                    "		DOKLADY_Polozky.Cena_Celkem * (1 + DOKLADY_Polozky.DPHSazba / 100) as Cena_Celkem_sDPH , " & _
                    "		DOKLADY_Polozky.Cena_MJ_PoSleve , " & _
                    "		DOKLADY_Polozky.Cena_Celkem_PoSleve , " & _
                    " " & _
                    "		DOKLADY_Polozky.Cena_MJ_PoSleve * (1 + DOKLADY_Polozky.DPHSazba / 100) as Cena_MJ_PoSleve_sDPH, " & _
                    "		DOKLADY_Polozky.Cena_Celkem_PoSleve * (1 + DOKLADY_Polozky.DPHSazba / 100) as Cena_Celkem_PoSleve_sDPH, " & _
                    "       '[' + isnull(PROVOZOVNY_CIS_Strediska.Number,'') + '] '+ isnull(PROVOZOVNY_CIS_Strediska.Nazev,'') as Stredisko, " & _
                    "       PROVOZOVNY_CIS_Sklady.Name AS Sklad, " & _
                    "        Vlastnici.Uzivatel as Vlastnik, " & _
                    "       VlastniciPrijemce.Uzivatel as VlastnikPrijemce," & _
                    " 		isnull(QuantityMJ,1) as QuantityMJ, " & _
                    "            dbo.fn_CustomerCRMFolders (DOKLADY.id_Kontakt) as Folders_Names, " & _
                    "            DOKLADY.ID_Kontakt, DOKLADY_Polozky.ID_Produkt, " & _
                    "            DOKLADY_Polozky.ID_Prijemka as ID_Vydejka, NULL as ID_Podprodukt, DOKLADY_Polozky.ID_SkladKarta" & _
                    " FROM	DOKLADY_Polozky with (nolock) " & _
                    "		LEFT JOIN " & _
                    "		SKLAD_Produkty Sluzby with (nolock) ON Sluzby.ID = DOKLADY_Polozky.ID_Produkt    " & _
                    "		LEFT JOIN " & _
                    "		DOKLADY with (nolock) ON DOKLADY.ID=DOKLADY_Polozky.ID_Doklad  " & _
                    "		LEFT JOIN " & _
                    "		DOKLADY_CIS_Druhy with (nolock) ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID  " & _
                    "		LEFT JOIN " & _
                    "		v_KONTAKTY_Nazev Odberatel with (nolock) ON Odberatel.ID=DOKLADY.ID_Kontakt  " & _
                    "		LEFT JOIN " & _
                    "		SYSTEM_Kontakty OdberatelInfo with (nolock) ON OdberatelInfo.ID=DOKLADY.ID_Kontakt " & _
                    "        LEFT JOIN " & _
                    "       SYSTEM_Kontakty Prijemce with (nolock) ON DOKLADY.ID_Prijemce=Prijemce.ID " & _
                    "       LEFT JOIN " & _
                    "       PROVOZOVNY_CIS_Strediska with (nolock) ON PROVOZOVNY_CIS_Strediska.ID=DOKLADY.ID_Stredisko " & _
                    "       LEFT JOIN " & _
                    "       PROVOZOVNY_CIS_Sklady with (nolock) ON PROVOZOVNY_CIS_Sklady.ID=DOKLADY.ID_Sklad " & _
                    "       LEFT JOIN " & _
                    "       v_UZIVATELE_Jmeno Vlastnici ON Vlastnici.ID=OdberatelInfo.ID_Vlastnik " & _
                    "       LEFT JOIN " & _
                    "       v_UZIVATELE_Jmeno VlastniciPrijemce ON VlastniciPrijemce.ID=Prijemce.ID_Vlastnik " & _
                    " WHERE	DOKLADY_Polozky.ID_Typ not in (1,999) AND " & _
                    "		DOKLADY.ID_TypDokladu = 2 "
            ' Appended after the fixed WHERE, handing the filter builder the customer owner,
            ' recipient owner and centre columns so rows are limited to what the current user's
            ' role may see in the product-orders section.
            strSQL &= Core.NETCore.Users.User.SQL_ByUserRoleFilter(False, Core.NETCore.Users.User.RoleSectionFilter.OrderProdukty, "OdberatelInfo.ID_Vlastnik", "Prijemce.ID_Vlastnik", "DOKLADY.ID_Stredisko", "") & " "

            ' Receives the query after the role filter and adds the condition for the search
            ' column registered in New (PopisPolozky).
            strSQL = IxlezaCaption1.SQL_GetTextQry(strSQL)
            ' Adds the range for the date column registered in New (DatumProdeje).
            strSQL = IxlezaCaption1.SQL_GetDateQry(strSQL)

            ' Loads without blocking. While it runs, the OnAsyncLoadStart and OnAsyncLoadEnd
            ' handlers below disable the caption and toolbar, then re-enable them.
            Grd.LoadDataAsync(strSQL, True, Me.ParentForm)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Inicializuje Grid a položky které se ve Gridu nachProdejí
    ''' </summary>
    ''' <param name="sender">Objekt který spustil Událost</param>
    ''' <param name="e">Objekt obsahující informace o propagaci události s danými daty</param>
    ''' <remarks>Probíhá zde kompletní nastavení Gridu</remarks>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, _
    ByVal e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        '...zde proved nastaveni
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        ' Row filtering and multi-column sorting work only on the rows already loaded. A new
        ' search reruns Nacist.
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        ' Clicking a cell selects the whole row. Double-click and the toolbar depend on this,
        ' since they read Selected.Rows(0).
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        ' Two header lines are needed for the captions below that contain vbNewLine.
        e.Layout.Bands(0).ColHeaderLines = 2

        '...položky skryté na úrovni wagu
        e.Layout.Bands(0).Columns(0).Hidden = True
        ' Hidden by index, matching ID, ID_Typ and ID_Doklad in the SELECT order. Hidden columns
        ' stay readable through Cells(...), which the double-click and toolbar code use for
        ' ID_Doklad.
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        ' These IDs are hidden by name and kept for SetTlacitka and ToolClick, which decide and
        ' open details from them.
        e.Layout.Bands(0).Columns("ID_Kontakt").Hidden = True
        e.Layout.Bands(0).Columns("ID_Produkt").Hidden = True
        e.Layout.Bands(0).Columns("ID_Vydejka").Hidden = True
        e.Layout.Bands(0).Columns("ID_Podprodukt").Hidden = True
        e.Layout.Bands(0).Columns("ID_SkladKarta").Hidden = True

        '...popis
        e.Layout.Bands(0).Columns("PopisPolozky").Header.Caption = "Popis položky"
        e.Layout.Bands(0).Columns("TypPolozky").Header.Caption = "Typ položky"
        e.Layout.Bands(0).Columns("DatumProdeje").Header.Caption = "Datum prodeje"
        e.Layout.Bands(0).Columns("DruhDokladu").Header.Caption = "Druh dokladu"
        e.Layout.Bands(0).Columns("CisloDokladu").Header.Caption = "Číslo dokladu"
        e.Layout.Bands(0).Columns("OdberatelNazev").Header.Caption = "Název odběratele"
        e.Layout.Bands(0).Columns("OdberatelICO").Header.Caption = "IČO odběratele"
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství"
        ' Unit-price columns carry "(MJ)" on a second header line; the matching totals have a
        ' single-line caption.
        e.Layout.Bands(0).Columns("Cena_Nakupni").Header.Caption = "NC" & vbNewLine & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = "MOC" & vbNewLine & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = "MOC"
        e.Layout.Bands(0).Columns("Cena_MJ_sDPH").Header.Caption = "MOC s DPH" & vbNewLine & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_Celkem_sDPH").Header.Caption = "MOC s DPH"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.Caption = "PC" & vbNewLine & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.Caption = "PC"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_sDPH").Header.Caption = "PC s DPH" & vbNewLine & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_sDPH").Header.Caption = "PC s DPH"
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
        e.Layout.Bands(0).Columns("Sklad").Header.Caption = "Sklad"
        e.Layout.Bands(0).Columns("Vlastnik").Header.Caption = "Vlastník" & vbNewLine & "odběratele"
        e.Layout.Bands(0).Columns("VlastnikPrijemce").Header.Caption = "Vlastník" & vbNewLine & "příjemce"
        e.Layout.Bands(0).Columns("QuantityMJ").Header.Caption = "Časové" & vbNewLine & "jednotky"
        e.Layout.Bands(0).Columns("Folders_Names").Header.Caption = "CRM" & vbNewLine & "(zařazení)"

        '...orientace
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Numeric columns are right-aligned so digits line up.
        e.Layout.Bands(0).Columns("Cena_Nakupni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("QuantityMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        '...formaty hodnot
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0"
        ' Two decimals for prices; the spaces in the pattern are literal characters between digit
        ' groups, while quantities and time units use "#0" with no decimals.
        e.Layout.Bands(0).Columns("Cena_Nakupni").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_sDPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_sDPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_sDPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_sDPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("QuantityMJ").Format = "#0"


        '...automaticky součet
        Grd.SummariesAdd(SummaryType.Sum, "Mnozstvi", SummaryFormat.Integer)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem", SummaryFormat.Currency)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem_sDPH", SummaryFormat.Currency)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem_PoSleve", SummaryFormat.Currency)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem_PoSleve_sDPH", SummaryFormat.Currency)
        Grd.SummariesAdd(SummaryType.Sum, "QuantityMJ", SummaryFormat.Float)

        ' Runs after every default above has been set. The key string identifies this grid's
        ' stored appearance.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SKLAD_PRODEJE_SLUZBY_5647489498")

    End Sub


    ''' <summary>
    ''' InitializeComponent must run first, because the caption control it creates is configured on
    ''' the next lines.
    ''' </summary>
    Public Sub New()

        ' Toto volání je vyžadováno k návrháři.
        InitializeComponent()

        ' Přidejte jakýkoli inicializační kód za InitializeComponent().
        IxlezaCaption1.AddDateColumn("Datum prodeje", "DatumProdeje", True)
        ' The field names given here are SQL aliases from Nacist, so renaming an alias in the
        ' query means changing these registrations too.
        IxlezaCaption1.AddSearchColumn("Popis položka", "PopisPolozky")

    End Sub

    ''' <summary>
    ''' Case labels must equal the tool keys in the toolbar manager. Every case except ToBasket,
    ''' Export and Restrictions reads Selected.Rows(0) directly, relying on SetTlacitka having
    ''' disabled the tool when no row is selected or its ID is not positive.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "ToBasket"
                ' Goes through the grid's own SelectedIDs/SelectedID helpers and does nothing when
                ' the selection is empty.
                If Grd.SelectedIDs.Count > 0 Then
                    Core.NETCore.Manager.Manager.GetInterface.AddItemByGroup(Grd.SelectedID("ID_Produkt"))
                End If
            ' Export stops silently when the user lacks the Export right for this view.
            Case "Export"
                '...kontrola prav
                If Not AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.Export, sNAME, sNAME) Then Exit Sub
                NETCore.Exporting.DataExporter.ExportGrid(Grd)

            Case "Open_AK"
                '...otevreni partnera
                NETCore.Partneri.Partner.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value), System.Reflection.MethodInfo.GetCurrentMethod.Module.Name.ToString & "_" & System.Reflection.MethodInfo.GetCurrentMethod.Name.ToString)
            Case "Výdejka"
                '...otevreni dokladu
                NETCore.Warehouse.Vydejka.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Vydejka").Value))
            Case "Vydaný doklad"
                '...otevreni pokladniho dokladu
                NETCore.Doklady.UniversalController.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Doklad").Value))
            Case "Karta produktu"
                '...otevreni karty produktu
                NETCore.Produkty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
            Case "Karta podproduktu"
                '...otevreni karty podproduktu
                NETCore.Produkty.Produkt.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Podprodukt").Value))

            Case "Skladová karta"
                '...otevreni karty produktu
                NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
            Case "Skladová podkarta"
                '...otevreni karty podproduktu
                NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value))

            ' The access-management dialog opens only for users holding the Nastaveni right on
            ' this view.
            Case "Restrictions"
                '...kontrola prav
                If Not AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.Nastaveni, sNAME, sNAME) Then Exit Sub
                Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the selected row's document only when the double-click landed on a row or on something
    ''' inside one. Clicks on headers or empty space exit early.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim Grid As Core.IxleZaGrid
        Dim aElement As Infragistics.Win.UIElement
        Dim aRowElement As Infragistics.Win.UltraWinGrid.RowUIElement

        Grid = DirectCast(sender, Core.IxleZaGrid)
        ' LastElementEntered is the UI element under the mouse at the moment of the double-click.
        aElement = Grid.DisplayLayout.UIElement.LastElementEntered
        If TypeOf aElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            aRowElement = DirectCast(aElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' A cell or other child element is walked up to its row element; if there is none, the
            ' click was not on a row.
            aRowElement = DirectCast(aElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If aRowElement Is Nothing Then Exit Sub
        End If

        '...načti detail
        If Grd.Selected.Rows.Count > 0 Then
            ' Uses the first selected row; because a cell click selects its row, this is normally
            ' the row that was double-clicked.
            NETCore.Doklady.UniversalController.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Doklad").Value))
        End If
    End Sub

    ''' <summary>
    ''' The selection can change by keyboard or mouse, so tool states are recomputed on each of
    ''' these four events.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        SetTlacitka()
    End Sub
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetTlacitka()
    End Sub
    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetTlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' The empty Catch swallows any error raised while setting tool states, such as a tool key not
    ''' found in the toolbar, leaving the remaining tools as they were.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            '...nastav tlačítka
            If Grd.Selected.Rows.Count > 0 Then
                ' Appending "" turns DBNull into an empty string, and Val("") gives 0. A missing
                ' ID therefore disables the tool instead of throwing.
                UltraToolbarsManager1.Tools("Open_AK").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & "") > 0)

                ' Each tool is enabled only when its ID column in the first selected row is
                ' positive.
                UltraToolbarsManager1.Tools("Výdejka").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Vydejka").Value & "") > 0)

                '...pokud existuje ID dokladu, zobraz ho
                UltraToolbarsManager1.Tools("Vydaný doklad").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "") > 0)

                '...položky produktu
                '...pokud existuje ID produktu, zobraz ho
                UltraToolbarsManager1.Tools("Karta produktu").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0)
                '...pokud existuje ID podproduktu, zobraz ho
                UltraToolbarsManager1.Tools("Karta podproduktu").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Podprodukt").Value & "") > 0)

                '...polozky skladu
                '...pokud existuje ID skladove karty, zobraz ho
                UltraToolbarsManager1.Tools("Skladová karta").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0)
                '...pokud existuje ID skladove podkarty, zobraz ho
                UltraToolbarsManager1.Tools("Skladová podkarta").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & "") > 0)
            Else
                ' With nothing selected, every row-dependent tool is turned off; ToBasket, Export
                ' and Restrictions are not touched here.
                UltraToolbarsManager1.Tools("Open_AK").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Výdejka").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Vydaný doklad").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Karta produktu").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Karta podproduktu").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Skladová karta").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Skladová podkarta").SharedProps.Enabled = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Nacist is called only from here within this class, so the grid is filled when the caption
    ''' raises its search event.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Locking the caption and toolbar during the load prevents a second search or a tool click
    ''' from acting on half-loaded data.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Restores the controls once loading finishes.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True

        ' Moves to the first row before SetTlacitka reads the selection, so the tool states
        ' reflect the freshly loaded data.
        Grd.PerformAction(UltraGridAction.FirstRowInGrid)

        SetTlacitka()
    End Sub

End Class
