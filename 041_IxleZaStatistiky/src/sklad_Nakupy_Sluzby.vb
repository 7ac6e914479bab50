' Lists the line items of received purchase documents in a grid, with their supplier, document,
' quantity and prices with and without VAT, for the current user's allowed records. A search in
' the caption calls Nacist, which builds the SQL, adds the role, text and date filters, and starts
' an asynchronous grid load. While loading, the caption and toolbar are disabled; when loading
' ends they are enabled again, the last row is selected and the tool states are refreshed.
' SetTlacitka runs again on each key and mouse event on the grid, so the row-dependent tools
' follow the first selected row that the toolbar and double-click handlers act on.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Import
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Users
Imports Core.NETCore.Users.AdvancedAccess
Imports Core.NETCore.Doklady
Imports Core.NETCore.Exporting
Imports Core.NETCore.Produkty
Imports Core.NETCore.Partneri

Public Class sklad_Nakupy_Sluzby

#Region "Atributy"

    ''' <summary>
    ''' Screen title, passed as both names to the access check before an export.
    ''' </summary>
    Public Shared ReadOnly Property sNAME() As String

        Get
            Return "SKLAD - Přehled nákupů služeb"
        End Get
    End Property

    ''' <summary>
    ''' Fixed identifier under which the export right is checked in AdvancedAccessManager.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String

        Get
            Return "2F52A0BA-838C-11DF-806C-C545DFD72085"
        End Get
    End Property

    ''' <summary>
    ''' Builds the query text in stages and hands it to the grid's asynchronous loader; the rows
    ''' arrive later through the load events, not when this method returns.
    ''' </summary>
    Private Sub Nacist()

        Try
            Dim qIniStr As String
            ' The first three columns must stay ID, ID_Typ and ID_Doklad in that order, because
            ' the layout hides columns 0 to 2 by position. The description uses the product code
            ' and Nazev_2 when a product row joins with a positive ID; an item with no product
            ' gives isnull(NULL,-1) = -1, so its Cizi_Nazev is shown. The VAT columns are the net
            ' price times (1 + DPHSazba / 100). The WHERE test on DOKLADY.ID_TypDokladu drops
            ' items whose document did not join, even though the join is LEFT. The DodavatelInfo
            ' and Prijemce joins feed only the role filter below.
            qIniStr = "  select	DOKLADY_Polozky.ID , " & _
            "		DOKLADY_Polozky.ID_Typ, " & _
            " 		DOKLADY.ID as ID_Doklad, " & _
            " 		CASE " & _
            " 		WHEN	isnull(Sluzby.ID,-1) > 0 THEN Sluzby.Kod_Zbozi + ' ' + Sluzby.Nazev_2 " & _
            " 		ELSE	DOKLADY_Polozky.Cizi_Nazev END as PopisPolozky, " & _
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
            "		Dodavatel.Nazev as DodavatelNazev, " & _
            "	    Dodavatel.ICO as DodavatelICO, " & _
            "		DOKLADY_Polozky.Mnozstvi_Vydej as Mnozstvi, " & _
            "		DOKLADY_Polozky.Cena_MJ , " & _
            "		DOKLADY_Polozky.Cena_Celkem , " & _
            "		DOKLADY_Polozky.Cena_MJ * (1 + DOKLADY_Polozky.DPHSazba / 100) as Cena_MJ_sDPH , " & _
            "		DOKLADY_Polozky.Cena_Celkem * (1 + DOKLADY_Polozky.DPHSazba / 100) as Cena_Celkem_sDPH , " & _
            "		DOKLADY_Polozky.Cena_MJ_PoSleve , " & _
            "		DOKLADY_Polozky.Cena_Celkem_PoSleve , " & _
            " 		DOKLADY_Polozky.Cena_MJ_PoSleve * (1 + DOKLADY_Polozky.DPHSazba / 100) as Cena_MJ_PoSleve_sDPH," & _
            " 		DOKLADY_Polozky.Cena_Celkem_PoSleve * (1 + DOKLADY_Polozky.DPHSazba / 100) as Cena_Celkem_PoSleve_sDPH, " & _
            "       DOKLADY.ID_Kontakt, " & _
            "       DOKLADY_Polozky.ID_Produkt " & _
            "        FROM	DOKLADY_Polozky with (nolock) " & _
            "		LEFT JOIN " & _
            "		SKLAD_Produkty Sluzby with (nolock) ON Sluzby.ID = DOKLADY_Polozky.ID_Produkt   " & _
            " 		LEFT JOIN " & _
            "		DOKLADY with (nolock) ON DOKLADY.ID=DOKLADY_Polozky.ID_Doklad " & _
            " 		LEFT JOIN " & _
            "		DOKLADY_CIS_Druhy with (nolock) ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID " & _
            " 		LEFT JOIN " & _
            "		v_KONTAKTY_Nazev Dodavatel with (nolock) ON Dodavatel.ID=DOKLADY.ID_Kontakt " & _
            " 		LEFT JOIN " & _
            "		SYSTEM_Kontakty DodavatelInfo with (nolock) ON DodavatelInfo.ID=DOKLADY.ID_Kontakt " & _
            "            LEFT JOIN " & _
            "           SYSTEM_Kontakty Prijemce with (nolock) ON DOKLADY.ID_Prijemce=Prijemce.ID " & _
            " WHERE	DOKLADY_Polozky.ID_Typ not in (1,999) AND " & _
            "		DOKLADY.ID_TypDokladu = 1 "

            ' The role filter refers to the DodavatelInfo, Prijemce and DOKLADY aliases from the
            ' joins above, so renaming a join alias means changing these arguments too. It is
            ' appended right after the fixed WHERE conditions, and the trailing space keeps it
            ' apart from whatever the caption adds next.
            qIniStr += User.SQL_ByUserRoleFilter(False, User.RoleSectionFilter.Nakup, "DodavatelInfo.ID_Vlastnik", "Prijemce.ID_Vlastnik", "DOKLADY.ID_Stredisko", "") & " "
            ' The caption takes the query so far and returns it with the current search text
            ' applied, then with the date range, using the columns registered in New.
            qIniStr = IxlezaCaption1.SQL_GetTextQry(qIniStr)
            qIniStr = IxlezaCaption1.SQL_GetDateQry(qIniStr)

            ' CType throws if the parent form does not implement IForm; that error is caught below
            ' like any other load error.
            Grd.LoadDataAsync(qIniStr, True, CType(Me.ParentForm, Ixleza.Controls.IForm))
        Catch ex As Exception
            ' Any failure while building or starting the load is reported with this method's
            ' identity, and the grid keeps its previous contents.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout for the loaded data. Every column name used here must
    ''' match an alias in the SQL of Nacist, or the Columns lookup fails.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        'vychozi - dvouradek popisek... nutno nastavit stug.layout.Bands(0).ColHeaderLines = 2 a pod "stug.layout.Bands(0)"
        e.Layout.Bands(0).ColHeaderLines = 2

        '//skryje sloupce ktere chci - obcas jsou tam znovu, takze se musi srkvat ..naleznete zde: kratkouziva
        e.Layout.Bands(0).Columns(0).Hidden = True
        ' Indexes 1 and 2 are ID_Typ and ID_Doklad, taken from the order of the SELECT list.
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True

        ' Captions are set by alias, so they stay correct if column order changes.
        e.Layout.Bands(0).Columns("PopisPolozky").Header.Caption = "Popis položky"
        e.Layout.Bands(0).Columns("TypPolozky").Header.Caption = "Typ položky"
        e.Layout.Bands(0).Columns("DatumProdeje").Header.Caption = "Datum prodeje"
        e.Layout.Bands(0).Columns("DruhDokladu").Header.Caption = "Druh dokladu"
        e.Layout.Bands(0).Columns("CisloDokladu").Header.Caption = "Číslo dokladu"
        e.Layout.Bands(0).Columns("DodavatelNazev").Header.Caption = "Název dodavatele"
        e.Layout.Bands(0).Columns("DodavatelICO").Header.Caption = "IČO dodavatele"
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství"
        ' The line break fills the two header lines that ColHeaderLines allows; a third line would
        ' not show.
        e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = "NC" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = "NC"
        e.Layout.Bands(0).Columns("Cena_MJ_sDPH").Header.Caption = "NC s DPH" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_Celkem_sDPH").Header.Caption = "NC s DPH"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.Caption = "PC" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.Caption = "PC"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_sDPH").Header.Caption = "PC s DPH" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_sDPH").Header.Caption = "PC s DPH"

        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ_sDPH").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_sDPH").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_sDPH").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_sDPH").CellAppearance.TextHAlign = HAlign.Right

        ' Quantities are shown without decimals.
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0"
        e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_sDPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_sDPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve_sDPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve_sDPH").Format = "# ### ##0.00"

        ' Only quantity and the line-total columns get sums; per-unit prices are left out, because
        ' adding them up would give a meaningless figure.
        Grd.SummariesAdd(SummaryType.Sum, "Mnozstvi", Core.IxleZaGrid.SummaryField.SummaryFormat.Count)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem_sDPH", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem_PoSleve", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Grd.SummariesAdd(SummaryType.Sum, "Cena_Celkem_PoSleve_sDPH", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)

        ' Runs after all the defaults above, so whatever the stored look under this key sets is
        ' applied on top of them.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SKLAD_PRODEJE_SLUZBY_5647489498")
    End Sub

#End Region

    ''' <summary>
    ''' The caption must know the date and search columns before the first search, because Nacist
    ''' passes the query through its filters.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' The column names are SQL aliases, not grid captions, so they must match the SELECT list.
        IxlezaCaption1.AddDateColumn("Datum prodeje", "DatumProdeje", True)
        IxlezaCaption1.AddSearchColumn("Popis položka", "PopisPolozky")
    End Sub


    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. Most row actions read Selected.Rows(0) without
    ''' checking it; they rely on SetTlacitka disabling those tools when no row is selected or the
    ''' needed ID is not positive.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "ToBasket"
                ' Adds the product of the selected row only when the grid reports at least one
                ' selected ID.
                If Grd.SelectedIDs.Count > 0 Then
                    Manager.Manager.GetInterface.AddItemByGroup(Grd.SelectedID("ID_Produkt"))
                End If
            Case "Export"
                ' A denied export right ends the handler without exporting.
                If Not AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.Exportovat, sNAME, sNAME) Then
                    Exit Sub
                End If

                DataExporter.ExportGrid(Grd)
            Case "Open_AK"
                ' The caller tag is the module name and this method's name joined by an
                ' underscore.
                Partner.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value), _
                                        Reflection.MethodBase.GetCurrentMethod().Module.Name.ToString & "_" & Reflection.MethodBase.GetCurrentMethod().Name.ToString)

            Case "PrijatyDoklad"
                ' Opens the document that the first selected row belongs to.
                UniversalController.Open(Grd.Selected.Rows(0).Cells("ID_Doklad").Value)
            Case "KartaSluzby" 'Karta produktu
                Skupina.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)

            Case "Skladová karta"
                SkladoveKarty.Skupina.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)

            Case "Skladová podkarta"
                SkladoveKarty.Karta.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value)

            Case "Restrictions"
                ' Checks the permission-management right and opens that management screen under
                ' the identifiers of sklad_Prodeje_Sluzby.
                If Not AdvancedAccessManager.HaveAccess(sklad_Prodeje_Sluzby.sGUID, AdvancedAccessManager.AdvancedAccessTypes.Opravneni, sklad_Prodeje_Sluzby.sNAME, sklad_Prodeje_Sluzby.sNAME) Then
                    Exit Sub
                End If
                AdvancedAccess.UI.ShowAdvancedManagement(sklad_Prodeje_Sluzby.sGUID, sklad_Prodeje_Sluzby.sNAME, sklad_Prodeje_Sluzby.sNAME, True, False, True, True, False)
        End Select
    End Sub

    ''' <summary>
    ''' Double-click opens the document of the selected row, but only when the pointer is over a
    ''' row.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As Core.IxleZaGrid = CType(sender, Core.IxleZaGrid)
        ' LastElementEntered is the innermost element under the pointer, which is often a cell or
        ' text element inside the row rather than the row itself.
        Dim element As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered

        'If not open on row, return
        Dim additionalElement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf element Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            additionalElement = CType(element, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' Walks up from the inner element to its row; a header, scrollbar or empty area has no
            ' row ancestor, so the click is ignored.
            additionalElement = CType(element.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)

            If additionalElement Is Nothing Then
                Exit Sub
            End If
        End If

        'Potori musi byt nejaka polozka oznacena
        If Me.Grd.Selected.Rows.Count <= 0 Then Exit Sub

        ' Clicking a row selects it, because the layout sets CellClickAction to RowSelect, so the
        ' selected row is normally the clicked one.
        UniversalController.Open(Grd.Selected.Rows(0).Cells("ID_Doklad").Value)
    End Sub

    ''' <summary>
    ''' Keyboard moves change the selection, so the tool states are recomputed on both key down and
    ''' key up.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        SetTlacitka()
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Mouse down and mouse up both refresh the tools, so the toolbar follows clicks and
    ''' drag-selections.
    ''' </summary>
    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetTlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Enables each row-dependent tool only when the first selected row has a positive ID for that
    ''' tool, and disables all of them when nothing is selected. Any error is swallowed, which
    ''' leaves the tools as they were.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If Grd.Selected.Rows.Count > 0 Then
                ' Appending "" turns a DBNull cell into text so Val does not throw, and a null ID
                ' reads as 0, which disables the tool.
                UltraToolbarsManager1.Tools("Open_AK").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & "") > 0)

                UltraToolbarsManager1.Tools("PrijatyDoklad").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "") > 0)

                ' Both the product card and the stock card depend on ID_Produkt, so they are
                ' always enabled or disabled together.
                UltraToolbarsManager1.Tools("KartaProduktu").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0)

                UltraToolbarsManager1.Tools("Skladová karta").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0)

                UltraToolbarsManager1.Tools("Skladová podkarta").SharedProps.Enabled = (Val(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & "") > 0)
            Else
                UltraToolbarsManager1.Tools("Open_AK").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("PrijatyDoklad").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("KartaProduktu").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Skladová karta").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Skladová podkarta").SharedProps.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each search in the caption runs a full reload with the current filters.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Disabling the caption and toolbar stops a second search or a tool click from starting while
    ''' a load is still running.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        ' Moving to the last row after loading sets a current row, and the next call then sets the
        ' tools for the resulting selection.
        Grd.PerformAction(UltraGridAction.LastRowInGrid)
        SetTlacitka()
    End Sub
End Class
