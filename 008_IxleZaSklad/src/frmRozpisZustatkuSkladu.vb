' Lists the receipt item lines of one warehouse that still have free stock, with supplier, receipt
' date, unit and total purchase price and days in stock. The constructor stores the warehouse ID,
' registers search columns on the caption control, sets the description and then calls Nacist,
' which builds the SQL, passes it through the caption control and loads the grid asynchronously.
' While a load runs, the caption and toolbar are disabled. When it ends, Set_Tlacitka recomputes
' the Edit button from the selection. Both the Edit tool and the grid's edit event open the stock
' card of the selected row, and a search reloads only after construction has finished.
Imports Core.NETCore.Users
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Warehouse.SkladoveKarty
Imports Core.NETCore.Exporting
Imports Infragistics.Win.UltraWinGrid

Public Class frmRozpisZustatkuSkladu

    ''' <summary>
    ''' Stays -1 until the constructor assigns it, and it is concatenated straight into the WHERE
    ''' clause of Nacist.
    ''' </summary>
    Private iIDSklad As Integer = -1
    ''' <summary>
    ''' Set to True only as the last step of the constructor, so a search event raised during setup
    ''' does not start a load on top of the constructor's own Nacist call.
    ''' </summary>
    Public isInitialized As Boolean = False

    Public Sub New(ByVal IDSklad As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        iIDSklad = IDSklad

        ' The second argument must match a column alias in Nacist's SELECT (CisloSkupiny, Vyrobce,
        ' Nazev), and the first matches the header caption set in Grd_InitializeLayout.
        IxlezaCaption1.AddSearchColumn("Číslo skupiny/kat. číslo", "CisloSkupiny")
        IxlezaCaption1.AddSearchColumn("Výrobce/značka", "Vyrobce", False)
        IxlezaCaption1.AddSearchColumn("Název položky", "Nazev", False)

        Me.TextDescription = Sklady.Number(iIDSklad) & "-" & Sklady.Name(iIDSklad, True) & ")"

        ' Runs before isInitialized is set, so this is the only load started while the form is
        ' being built.
        Nacist()

        Me.isInitialized = True
    End Sub

#Region "Events"

#Region "Async stuff"
    ''' <summary>
    ''' Blocking the caption and toolbar for the duration of the load keeps a search or Aktualizovat
    ''' from starting another load meanwhile.
    ''' </summary>
    Private Sub BGLoader_AsyncOperationBegin() Handles IxleZaGrid1.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    Private Sub BGLoader_AsyncOperationEnd() Handles IxleZaGrid1.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        ' The reload replaces the rows, so the Edit button is re-evaluated against the new
        ' selection.
        Set_Tlacitka()
    End Sub
#End Region

#End Region

#Region "Funkce"

    Private Sub Nacist()
        Try
            Dim sSQL As String

            ' Returns one row per receipt item whose free quantity is above zero. Filtering on
            ' sklad_karty.ID_Sklad drops rows without a stock card despite the LEFT JOIN. Skupiny
            ' is the parent product of the card's product and supplies the group code, brand and
            ' name. Cena_Celkem is unit purchase price times free quantity, e.g. 12.50 × 4 =
            ' 50.00. DnyNaSkladu counts days from the receipt date to now. ID and ID_SkladKarta
            ' must stay the first two columns because the layout hides columns 0 and 1 by
            ' position.
            sSQL = " SELECT " & _
                            "     DOKLADY_Polozky.ID , " & _
                            "     SKLAD_Karty.ID as ID_SkladKarta, " & _
                            "     Skupiny.Kod_Zbozi as CisloSkupiny , " & _
                            "     Skupiny.TecDoc_BrandName as Vyrobce , " & _
                            "     v_KONTAKTY_Nazev.Nazev as Dodavatel, " & _
                            "     ltrim(isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'')) as Nazev , " & _
                            "     v_KONTAKTY_Nazev.Dodavatel_Zkratka, " & _
                            "     Sklad_Mnozstvi_Volne, " & _
                            "     DOKLADY_Prijemky.Datum as DatumPrijmu, " & _
                            "     DOKLADY_Polozky.Cena_MJ_Nakupni as Cena_MJ, " & _
                            "     DOKLADY_Polozky.Cena_MJ_Nakupni * DOKLADY_Polozky.Sklad_Mnozstvi_Volne as Cena_Celkem, " & _
                            "     DATEDIFF(day,DOKLADY_Prijemky.Datum, GETDATE()) as DnyNaSkladu " & _
                            " FROM " & _
                            "     DOKLADY_Polozky " & _
                            "     LEFT JOIN " & _
                            "     SKLAD_Karty ON SKLAD_Karty.ID=DOKLADY_Polozky.ID_SkladKarta " & _
                            "     LEFT JOIN " & _
                            "     DOKLADY_Prijemky ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka " & _
                            "     LEFT JOIN " & _
                            "     SKLAD_Produkty Produkty ON Produkty.ID=SKLAD_Karty.ID_Produkt " & _
                            "     LEFT JOIN " & _
                            "     SKLAD_Produkty Skupiny ON Skupiny.ID=Produkty.ID_Parent " & _
                            "     LEFT JOIN " & _
                            "     v_KONTAKTY_Nazev ON v_KONTAKTY_Nazev.ID=Produkty.ID_Dodavatel" & _
                            "     LEFT JOIN " & _
                            "     SKLAD_CIS_Nazvy ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID " & _
                            " WHERE " & _
                            "     DOKLADY_Polozky.Sklad_Mnozstvi_Volne > 0 and sklad_karty.ID_Sklad = " & Me.iIDSklad & " "
            ' The caption control returns the query text actually loaded, built from this base
            ' SELECT and its registered search columns.
            sSQL = Me.IxlezaCaption1.SQL_GetTextQry(sSQL)
            IxleZaGrid1.LoadDataAsync(sSQL, True, Me.ParentForm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally

        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.Bands(0).ColHeadersVisible = True

        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        ' Hidden by index, so reordering the SELECT would hide the wrong columns.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True

        'NASTAVENI CAPTIONS SLOUPCU
        e.Layout.Bands(0).Columns("CisloSkupiny").Header.Caption = "Číslo skupiny/kat. číslo"
        e.Layout.Bands(0).Columns("Vyrobce").Header.Caption = "Výrobce/značka"
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Název"
        e.Layout.Bands(0).Columns("Dodavatel_Zkratka").Header.Caption = "Dodav." & vbCrLf & "(zkratka)"
        e.Layout.Bands(0).Columns("Sklad_Mnozstvi_Volne").Header.Caption = "Zůstatek" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("DatumPrijmu").Header.Caption = "Datum příjmu"
        e.Layout.Bands(0).Columns("DnyNaSkladu").Header.Caption = "Dny na" & vbCrLf & "skladě"

        e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = "Cena" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = "Cena" & vbCrLf & "(celkem)"


        e.Layout.Bands(0).Columns("Sklad_Mnozstvi_Volne").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("DatumPrijmu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("DnyNaSkladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        '----- FORMAT PRO SLOUPCE
        e.Layout.Bands(0).Columns("Sklad_Mnozstvi_Volne").Format = "#0.00"
        e.Layout.Bands(0).Columns("DatumPrijmu").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("DnyNaSkladu").Format = "#0"

        e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"

        'Sumarizace
        Me.IxleZaGrid1.SummariesAdd(SummaryType.Sum, "Cena_Celkem", Core.IxleZaGrid.SummaryField.SummaryFormat.NumericDestinyNoDecimal)

        ' Runs after all the defaults above are set, so the layout stored under this key is
        ' applied last.
        IxlezaCaption1.GridLayout.LoadVzhled(IxleZaGrid1, "SKLADKARTY_HISTORIE_V3-41546DFTGJ45EWRTE6549465")
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        Try

        Catch
        End Try
    End Sub

    Private Sub Set_Tlacitka()

        ' SelectedID reads from the selection, so Edit is only usable when at least one row is
        ' selected.
        If IxleZaGrid1.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            Select Case e.Tool.Key
                Case "Edit"
                    ' Opens the stock card by ID_SkladKarta, not the receipt item whose ID is in
                    ' column 0.
                    Karta.GetNew.Open(IxleZaGrid1.SelectedID("ID_SkladKarta"))

                Case "Export"
                    ' Returns without exporting when the permission check fails.
                    If Not AccessRightManager.OveritOpravneni(161) Then Exit Sub

                    DataExporter.ExportGrid(IxleZaGrid1)

                Case "Aktualizovat"
                    Nacist()

            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the grid itself and does the same as the toolbar Edit tool.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit

        Karta.GetNew.Open(IxleZaGrid1.SelectedID("ID_SkladKarta"))

    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        Set_Tlacitka()
    End Sub

    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        ' Searches before the constructor has finished are ignored.
        If Me.isInitialized Then
            Nacist()
        End If
    End Sub
#End Region

End Class
