''' <summary>
''' Shows a grid of a stock item's purchase price history, built from type 1 receipt documents and
''' grouped by supplier, price, month and year. Each public Nacist overload stores one selection
''' mode and resets the other mode's keys to -1: either a product plus a warehouse, or a single
''' stock card. The private Nacist then builds the matching query and loads it into Grd. When the
''' grid lays out, it gets captions, formats and Min/Avg/Max summaries on Cena before the saved
''' appearance is applied. The refresh tool reruns the query with the stored keys, and the Export
''' tool hands the grid to the exporter.
''' </summary>
Public Class ctlStockItemsPriceHistory
    ''' <summary>
    ''' A value of -1 means the key is not set. The private Nacist tests iIDProdukt before
    ''' iIDSkladKarta, so product mode wins whenever both are set.
    ''' </summary>
    Dim iIDProdukt As Integer = -1
    Dim iIDSklad As Integer = -1
    Dim iIDSkladKarta As Integer = -1

#Region "Nastav/nacti Data"
    ''' <summary>
    ''' Nastavuje Data zobrazovana na panel
    ''' </summary>
    ''' <param name="IDProdukt">ID Produktu </param>
    ''' <param name="IDSklad">ID Skladu Produktu</param>
    ''' <remarks></remarks>
    Public Sub Nacist(ByVal IDProdukt As Integer, ByVal IDSklad As Integer)
        iIDProdukt = IDProdukt
        iIDSklad = IDSklad
        ' The card key is cleared so that product mode is the only one active.
        iIDSkladKarta = -1
        Call Nacist()
    End Sub

    ''' <summary>
    ''' Nastavuje Data zobrazovana na panel
    ''' </summary>
    ''' <param name="IDSkladKarta">ID Skladove polozky v Kartotece</param>
    ''' <remarks></remarks>
    Public Sub Nacist(ByVal IDSkladKarta As Integer)
        ' Both product keys must go back to -1, because the private Nacist checks iIDProdukt first
        ' and would otherwise ignore the new card ID.
        iIDProdukt = -1
        iIDSklad = -1
        iIDSkladKarta = IDSkladKarta
        Call Nacist()
    End Sub

    ''' <summary>
    ''' Nacte informace o vyvoji nakupnich cen
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Nacist()
        ' Pending messages are processed around the cursor change so the wait cursor shows before
        ' the blocking query starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        ' The wait cursor is also set on the main form, so the whole application shows busy, not
        ' just this panel.
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            Dim zmsql As String = ""
            ' Product mode matches receipt lines whose product's ID_Parent equals the stored
            ' product, limited to cards in the stored warehouse. The outer GROUP BY on all five
            ' columns collapses repeats, so three March receipts at the same price from one
            ' supplier give one row. Rows are sorted by year, then month.
            If iIDProdukt <> -1 Then
                zmsql = " SELECT  Dodavatel,        Zkratka,        Cena ,             Mesic,             Rok                                   " & _
                                  "FROM               (                  SELECT     Cena_MJ_Nakupni as Cena , 	        Month(DOKLADY_Prijemky.Datum ) as Mesic, 	        Year(DOKLADY_Prijemky.Datum ) as Rok, 	        SYSTEM_Kontakty.JeDodavatel_Zkratka as Zkratka,  	        v_KONTAKTY_Nazev.Nazev as Dodavatel                                                                               FROM DOKLADY_Polozky with (nolock)            INNER JOIN 	        DOKLADY_Prijemky with (nolock) ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID            INNER JOIN 	        SKLAD_Karty with (nolock) ON DOKLADY_Polozky.ID_SkladKarta=SKLAD_Karty.ID            INNER JOIN 	        SKLAD_Produkty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt            INNER JOIN 	        SYSTEM_Kontakty with (nolock) ON SKLAD_Produkty.ID_Dodavatel=SYSTEM_Kontakty.ID            INNER JOIN 	        v_KONTAKTY_Nazev with (nolock) ON SKLAD_Produkty.ID_Dodavatel=v_KONTAKTY_Nazev.ID            WHERE      SKLAD_Produkty.ID_Parent = " & iIDProdukt & " And DOKLADY_Prijemky.ID_Typ = 1 And SKLAD_Karty.ID_Sklad = " & iIDSklad & "  )  DTBL GROUP BY Zkratka,Cena,Mesic,Rok ,Dodavatel ORDER BY   Rok, Mesic "
            ElseIf iIDSkladKarta <> -1 Then
                ' Card mode runs the same query filtered on one stock card ID. It has no warehouse
                ' filter and no nolock hints.
                zmsql = " SELECT  Dodavatel,        Zkratka,        Cena ,             Mesic,             Rok                    " & _
                                  "FROM               (                  SELECT     Cena_MJ_Nakupni as Cena , 	        Month(DOKLADY_Prijemky.Datum ) as Mesic, 	        Year(DOKLADY_Prijemky.Datum ) as Rok, 	        SYSTEM_Kontakty.JeDodavatel_Zkratka as Zkratka,  	        v_KONTAKTY_Nazev.Nazev as Dodavatel                                                                               FROM DOKLADY_Polozky            INNER JOIN 	        DOKLADY_Prijemky ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID            INNER JOIN 	        SKLAD_Karty ON DOKLADY_Polozky.ID_SkladKarta=SKLAD_Karty.ID            INNER JOIN 	        SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt            INNER JOIN 	        SYSTEM_Kontakty ON SKLAD_Produkty.ID_Dodavatel=SYSTEM_Kontakty.ID            INNER JOIN 	        v_KONTAKTY_Nazev ON SKLAD_Produkty.ID_Dodavatel=v_KONTAKTY_Nazev.ID            WHERE      SKLAD_Karty.ID=" & iIDSkladKarta & " And DOKLADY_Prijemky.ID_Typ = 1 )  DTBL GROUP BY Zkratka,Cena,Mesic,Rok ,Dodavatel ORDER BY   Rok, Mesic "
            End If
            ' If neither key is set, for example when refresh is clicked before either public
            ' Nacist, zmsql is still empty when it is passed here.
            Grd.LoadData(zmsql, True)
        Catch ex As Exception
            ' Errors go to the shared handler and execution falls through, so the cursors below
            ' are restored even when loading fails.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' The cursors go back to default on both this panel and the main form, mirroring the calls
        ' at the start.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

#End Region

#Region "Format grid"
    ''' <summary>
    ''' Co ukazovat pri naplneni radku
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

    End Sub

    ''' <summary>
    ''' Co ukazovat pri inicializaci skupin
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' ****** default settings ******

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).ColHeaderLines = 1
        e.Layout.Bands(0).Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        ' Both the supplier short code (Zkratka) and the full name get the caption "Dodavatel".
        e.Layout.Bands(0).Columns("Zkratka").Header.Caption = "Dodavatel"
        e.Layout.Bands(0).Columns("Cena").Header.Caption = "Nákupní cena"
        e.Layout.Bands(0).Columns("Mesic").Header.Caption = "Měsíc"
        e.Layout.Bands(0).Columns("Rok").Header.Caption = "Rok"
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"

        e.Layout.Bands(0).Columns("Zkratka").Format = ""
        e.Layout.Bands(0).Columns("Cena").Format = "# ### ##0.00"
        ' Month is padded to two digits, so 3 shows as "03".
        e.Layout.Bands(0).Columns("Mesic").Format = "#00"
        ' Year is padded to four digits, so 2024 shows unchanged.
        e.Layout.Bands(0).Columns("Rok").Format = "#0000"
        e.Layout.Bands(0).Columns("Dodavatel").Format = ""

        ' Dodavatel starts at two thirds of the grid width, so a 600 px grid gives 400 px.
        ' ResizeAllColumns then scales all columns to fit.
        e.Layout.Bands(0).Columns("Dodavatel").Width = CInt(Grd.Width / 3 * 2)
        e.Layout.Bands(0).Columns("Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Mesic").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Rok").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        'Nastaveni souctu
        With Grd.DisplayLayout.Bands(0).Summaries
            ' Clearing first keeps repeated layout initialization, for example after a refresh,
            ' from adding the three summaries a second time.
            .Clear()
            .Add("Min", Infragistics.Win.UltraWinGrid.SummaryType.Minimum, Grd.DisplayLayout.Bands(0).Columns("Cena"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            .Add("Avg", Infragistics.Win.UltraWinGrid.SummaryType.Average, Grd.DisplayLayout.Bands(0).Columns("Cena"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            .Add("Max", Infragistics.Win.UltraWinGrid.SummaryType.Maximum, Grd.DisplayLayout.Bands(0).Columns("Cena"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            ' Item(0), Item(1) and Item(2) are Min, Avg and Max in the order they were added. This
            ' holds only because Clear left no earlier items.
            .Item(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Item(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Item(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' Each summary value is shown with its label, for example "Min:" followed by the value
            ' in the same number format as the Cena column.
            .Item(0).DisplayFormat = "Min:{0:# ### ##0.00}"
            .Item(1).DisplayFormat = "Avg:{0:# ### ##0.00}"
            .Item(2).DisplayFormat = "Max:{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).SummaryFooterCaption = " : "
            ' The footer itself has no border, while each summary value gets a dotted border.
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        End With

        ' **** end of default settings ****
        ' load special settings
        CtlVzhled1.GridLayout.LoadVzhled(Grd, "VYVOJ_NC_7_2_422")

    End Sub
#End Region

#Region "Toolbars"

    ''' <summary>
    ''' The tool's Key decides the action, and keys other than the two below are ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                ' Exports the grid as it is currently loaded and laid out.
                Call Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "Aktualizovat"
                ' Refresh reruns the last selection, because the keys stay in the fields between
                ' calls.
                Call Nacist()
        End Select
    End Sub

#End Region

End Class
