' Shows the differences between counted and book stock for one stocktake in grdRozdily and posts
' them to the warehouse as receipt and issue documents. The public Nacist must run first, because
' it sets the stocktake, warehouse and mode fields that every query, button rule and posting step
' reads. btnNacteni rebuilds the INVENTURA_MP difference rows through ZpracovatRozdily. btnZapis
' checks them with ValidateDiffStates, then posts them either per supplier (Zpracovani1 with the
' Zpracovat2_ helpers) or per product group under the primary supplier (Zpracovani1Skupina with
' the Zpracovat2Skupina_ helpers). Each posted line's outcome is written back by
' SaveItemStateInfo, the stocktake is flagged closed, OnFinish is raised, and the reloaded grid
' shows per-row icons from iState while Set_Tlacitka locks editing.
Imports Core.AXFindBar
Imports Core.NETCore
Imports Infragistics.Win.UltraWinGrid
Imports Core.Setting.SettingForSkladProdukty
Imports System.Windows.Forms


''' <summary>
''' The stocktake ID, warehouse ID, closed flag and mode live in fields of this class. Nothing here
''' gives meaningful results until the public Nacist has set them, because every SQL statement
''' concatenates them in.
''' </summary>
Public Class Synaptic_Inventura_PrijemVydej

    ''' <summary>
    ''' Holds one planned document line that Zpracovani1Skupina builds before any document exists.
    ''' ID is the INVENTURA_MP row the line came from. Several items can share that ID when one
    ''' shortfall is split across stock cards, and SaveItemStateInfo always writes back to that row.
    ''' </summary>
    Private Class InventItem

        Public Property ID As Integer = -1
        Public Property IDDodavatel As Integer = -1
        ''' <summary>
        ''' Always a positive amount. Receipts take the positive difference as it is, and issues
        ''' take either the whole shortfall or the part of it that one card covers.
        ''' </summary>
        Public Property Qty As Double = 0
        Public Property IDSkupina As Integer = -1
        ''' <summary>
        ''' For receipts this is the group's product for the primary supplier. For issues it is the
        ''' product of the stock card the amount is taken from.
        ''' </summary>
        Public Property IDProdukt As Integer = -1
        ''' <summary>
        ''' Stock card the line posts to. For issue lines it is the card whose amount was used when
        ''' the shortfall was split.
        ''' </summary>
        Public Property IDSkladKarta As Integer = -1
        ''' <summary>
        ''' Unit price copied from INVENTURA_MP.Cena_MJ. It is passed for every price argument of
        ''' CreateItem.
        ''' </summary>
        Public Property Cena As Double = 0

    End Class

#Region "Události"
    ''' <summary>
    ''' Raised from the Finally blocks of Zpracovani1 and Zpracovani1Skupina. It therefore fires
    ''' after every posting attempt, whether that attempt succeeded, failed or stopped early.
    ''' </summary>
    Public Event OnFinish()
#End Region

    ''' <summary>
    ''' Stocktake ID, -1 until the public Nacist runs. It is concatenated into every query and
    ''' update, so it must be set before any of them run.
    ''' </summary>
    Private iIDInvnetura As Integer = -1
    ''' <summary>
    ''' Warehouse ID used for stock card lookups, group stock sums, the UPDATE that links stock
    ''' cards, and issue documents.
    ''' </summary>
    Private iIDSklad As Integer = -1
    ''' <summary>
    ''' Closed flag read by NacistZamek. Set_Tlacitka uses it to block deleting, price edits,
    ''' rebuilding and posting, and to allow printing.
    ''' </summary>
    Private iUzavreno As Boolean = False
    ''' <summary>
    ''' Mode switch. False works per product and supplier, True per product group. It selects the
    ''' SQL in Nacist and ZpracovatRozdily, the hidden columns and the posting routine.
    ''' </summary>
    Private NaSkupinu As Boolean = False
    ''' <summary>
    ''' Progress window used only by the group-mode posting. Its maximum is reset to the row or item
    ''' count at each stage and set back to 100 for the last step.
    ''' </summary>
    Private pm As New Core.NETCore.UserInterface.ProgressManager("Zápis inventury", 100, False, 5)


    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Rereads the closed flag of the current stocktake and reapplies the button rules. It reads
    ''' iIDInvnetura, so it only gives a meaningful result after the public Nacist.
    ''' </summary>
    Public Sub NacistZamek()
        iUzavreno = InventuraSkladu.Inventura.Uzavreno(iIDInvnetura)
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Entry point. It stores the three keys, loads the grid, then reads the lock. The grid load
    ''' already calls Set_Tlacitka with the old closed flag, so NacistZamek has to run last for the
    ''' buttons to match the fresh flag.
    ''' </summary>
    Public Sub Nacist(ByVal IDInventura As Integer, ByVal IDSklad As Integer, ByVal PoSkupinach As Boolean)
        iIDInvnetura = IDInventura
        iIDSklad = IDSklad
        NaSkupinu = PoSkupinach

        Nacist()
        NacistZamek()
    End Sub

    ''' <summary>
    ''' Fills grdRozdily with the INVENTURA_MP rows of the stocktake. Both query branches must
    ''' return the same column names in the same order. The layout code hides columns 0 to 5 by
    ''' position and addresses all others by name, so a missing or moved column breaks
    ''' InitializeLayout.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim SQLstr As String

            ' Per-product query. The row's product (level 2 in SKLAD_Produkty) is joined to its
            ' group (level 1) through ID_Parent, the supplier is found through the product, and
            ' the stock card through ID_SkladKarta. Minicross keeps only the lowest
            ' cross-reference ID per group and supplier, so each row joins at most one
            ' SYSTEM_Kontakty_Cross entry and is not duplicated.
            If NaSkupinu = False Then
                ' iState is 1 for a failed row (ID_Stav 3) or an unprocessed row that cannot be
                ' posted, 0 for an unprocessed row that can, and 10 for any other state. Examples:
                ' Mnozstvi -5 with MJ_FIFO 3 gives 1; Mnozstvi 4 with Cena_MJ NULL gives 1;
                ' ID_Stav 1 gives 10. MJ_FIFO is not wrapped in isnull here, so without a linked
                ' card the shortage test is not true and only the price test counts.
                SQLstr = "SELECT " & _
                         "                        INVENTURA_MP.ID, " & _
                         "                INVENTURA_MP.ID_Stav,    " & _
                         "				INVENTURA_MP.ID_Skupina, " & _
                         "				INVENTURA_MP.ID_Produkt, " & _
                         "				SkladDoklad.ID as ID_Prijemka, " & _
                         "				CASE " & _
                         "				WHEN	isnull(ID_Stav,0) = 3 THEN 1 " & _
                         "				WHEN	isnull(ID_Stav,0) = 0 THEN " & _
                         "						CASE " & _
                         "						WHEN	INVENTURA_MP.Mnozstvi < 0 AND abs(INVENTURA_MP.Mnozstvi) > SKLAD_Karty.MJ_FIFO THEN 1 " & _
                         "						ELSE	" & _
                         "								CASE " & _
                         "								WHEN	INVENTURA_MP.Mnozstvi > 0 and isnull(INVENTURA_MP.Cena_MJ,0.0)=0.0 THEN 1 " & _
                         "								ELSE	0 " & _
                         "								END " & _
                         "						END " & _
                         "				ELSE	10 " & _
                         "				END as iState, " & _
                         "				'' as StockStateImg , " & _
                         "               Produkty.Kod_Zbozi as KodProduktu,   " & _
                         "                Skupiny.Kod_Zbozi as KodSkupiny, " & _
                         "               SYSTEM_Kontakty.JeDodavatel_Zkratka as Dodavatel , " & _
                         "               SKLAD_CIS_Nazvy.Nazev , " & _
                         "               Skupiny.TecDoc_BrandName as Znacka , " & _
                         "              INVENTURA_MP.Cena_MJ,   " & _
                         "                INVENTURA_MP.Cena_MJ * INVENTURA_MP.Mnozstvi as Cena_Celkem, " & _
                         "                INVENTURA_MP.Mnozstvi,   " & _
                         "                SKLAD_Karty.MJ_FIFO as Skladem, " & _
                         "				CASE " & _
                         "				WHEN	isnull(ID_Stav,0) = 0 THEN " & _
                         "						CASE " & _
                         "						WHEN	INVENTURA_MP.Mnozstvi < 0 AND abs(INVENTURA_MP.Mnozstvi) > SKLAD_Karty.MJ_FIFO THEN 'Nedostatečné množství' " & _
                         "						ELSE	" & _
                         "								CASE " & _
                         "								WHEN	INVENTURA_MP.Mnozstvi > 0 and isnull(INVENTURA_MP.Cena_MJ,0.0)=0.0 THEN 'Není skladová cena' " & _
                         "								ELSE	'V pořádku' " & _
                         "								END " & _
                         "						END " & _
                         "				ELSE	'OK' " & _
                         "				END as MoznostZpracovani, " & _
                         "				               CASE WHEN isnull(ID_Stav,0) = 0 THEN 'Nezpracováno' WHEN isnull(ID_Stav,0) = 1 THEN 'V pořádku' WHEN isnull(ID_Stav,0) = 3 THEN 'Chyba při zpracování' END as StavZpracovani, " & _
                         "				SkladDoklad.Cislo as CisloVydej, " & _
                         "               SYSTEM_Kontakty_Cross.Cizi_kod, " & _
                         "               SYSTEM_Kontakty_Cross.Znacka as Cizi_znacka " & _
                         "FROM           INVENTURA_MP " & _
                         "               LEFT JOIN " & _
                         "               (SELECT * FROM SKLAD_Produkty WHERE ID_Level=2) Produkty  ON Produkty.ID=INVENTURA_MP.ID_Produkt " & _
                         "               LEFT JOIN " & _
                         "               (SELECT * FROM SKLAD_Produkty WHERE ID_Level=1) Skupiny  ON Produkty.ID_Parent=Skupiny.ID " & _
                         "               LEFT JOIN " & _
                         "               SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev " & _
                         "               LEFT JOIN " & _
                         "               SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Produkty.ID_Dodavatel " & _
                         "               LEFT JOIN " & _
                         "               (select min(id) as min_id, id_produkt,ID_Kontakt from SYSTEM_Kontakty_Cross group by id_produkt, ID_Kontakt) as Minicross " & _
                         "               ON INVENTURA_MP.ID_Skupina=Minicross.ID_Produkt and Minicross.ID_Kontakt = SYSTEM_Kontakty.ID " & _
                         "               LEFT JOIN " & _
                         "               SYSTEM_Kontakty_Cross " & _
                         "               ON SYSTEM_Kontakty_cross.ID = Minicross.min_id " & _
                         "               LEFT JOIN " & _
                         "               SKLAD_Karty ON SKLAD_Karty.ID = INVENTURA_MP.ID_SkladKarta " & _
                         "					LEFT JOIN " & _
                         "					DOKLADY_Prijemky SkladDoklad on SkladDoklad.ID=INVENTURA_MP.ID_Prijemka " & _
                         "WHERE          INVENTURA_MP.ID_Inventura=" & iIDInvnetura
            Else
                ' Per-group query. Rows carry a group and no product, so product code, supplier
                ' and cross-reference columns come back as empty strings only to keep the column
                ' set. Skladem sums MJ_FIFO over all cards in warehouse iIDSklad whose product
                ' belongs to the group, with NULL as 0. Example: cards with 2 and 5 units give 7,
                ' so a difference of -8 gets iState 1, while a group with no cards counts as zero
                ' stock.
                SQLstr = "SELECT " & _
                         "                        INVENTURA_MP.ID, " & _
                         "                INVENTURA_MP.ID_Stav,    " & _
                         "				INVENTURA_MP.ID_Skupina, " & _
                         "				INVENTURA_MP.ID_Produkt, " & _
                         "				SkladDoklad.ID as ID_Prijemka, " & _
                         "				CASE " & _
                         "				WHEN	isnull(ID_Stav,0) = 3 THEN 1 " & _
                         "				WHEN	isnull(ID_Stav,0) = 0 THEN " & _
                         "						CASE " & _
                         "						WHEN	INVENTURA_MP.Mnozstvi < 0 AND abs(INVENTURA_MP.Mnozstvi) > isnull(SKLAD_Karty.MJ_FIFO,0.00) THEN 1 " & _
                         "						ELSE	" & _
                         "								CASE " & _
                         "								WHEN	INVENTURA_MP.Mnozstvi > 0 and isnull(INVENTURA_MP.Cena_MJ,0.0)=0.0 THEN 1 " & _
                         "								ELSE	0 " & _
                         "								END " & _
                         "						END " & _
                         "				ELSE	10 " & _
                         "				END as iState, " & _
                         "				'' as StockStateImg , " & _
                         "               '' as KodProduktu,   " & _
                         "                Skupiny.Kod_Zbozi as KodSkupiny, " & _
                         "               '' as Dodavatel , " & _
                         "               SKLAD_CIS_Nazvy.Nazev , " & _
                         "               Skupiny.TecDoc_BrandName as Znacka , " & _
                         "              INVENTURA_MP.Cena_MJ,   " & _
                         "                INVENTURA_MP.Cena_MJ * INVENTURA_MP.Mnozstvi as Cena_Celkem,   " & _
                         "                INVENTURA_MP.Mnozstvi,   " & _
                         "                isnull(SKLAD_Karty.MJ_FIFO,0.00) as Skladem, " & _
                         "               CASE WHEN isnull(ID_Stav,0) = 0 THEN CASE WHEN INVENTURA_MP.Mnozstvi < 0 AND abs(INVENTURA_MP.Mnozstvi) > isnull(SKLAD_Karty.MJ_FIFO,0.00) THEN 'Nedostatečné množství' ELSE CASE WHEN INVENTURA_MP.Mnozstvi > 0 and isnull(INVENTURA_MP.Cena_MJ,0.0)=0.0 THEN 'Není nákupní cena' ELSE 'V pořádku' END END ELSE 'OK' END as MoznostZpracovani, " & _
                         "               CASE WHEN isnull(ID_Stav,0) = 0 THEN 'Nezpracováno' WHEN isnull(ID_Stav,0) = 1 THEN 'V pořádku' WHEN isnull(ID_Stav,0) = 3 THEN 'Chyba při zpracování' END as StavZpracovani, " & _
                         "					SkladDoklad.Cislo as CisloVydej, " & _
                         "               '' as Cizi_kod, " & _
                         "               '' as Cizi_znacka " & _
                         "FROM           INVENTURA_MP " & _
                         "               LEFT JOIN " & _
                         "               (SELECT * FROM SKLAD_Produkty WHERE ID_Level=1) Skupiny  ON INVENTURA_MP.ID_Skupina=Skupiny.ID " & _
                         "               LEFT JOIN " & _
                         "               SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev " & _
                         "               LEFT JOIN " & _
                         "               (SELECT Sum (MJ_FIFO) as MJ_FIFO, SKLAD_Produkty.ID_Parent FROM SKLAD_Karty with (nolock) LEFT JOIN SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID WHERE SKLAD_Karty.ID_Sklad=" & iIDSklad & " GROUP BY SKLAD_Produkty.ID_Parent) SKLAD_Karty ON SKLAD_Karty.ID_Parent = INVENTURA_MP.ID_Skupina " & _
                         "				LEFT JOIN " & _
                         "				DOKLADY_Prijemky SkladDoklad on SkladDoklad.ID=INVENTURA_MP.ID_Prijemka " & _
                         "WHERE          INVENTURA_MP.ID_Inventura=" & iIDInvnetura
            End If

            Dim Ad As SqlClient.SqlDataAdapter
            Dim DS As New DataSet

            ' The adapter is closed in the inner Finally even when Fill throws. The outer Catch
            ' then reports the error, and the grid keeps whatever binding it had before.
            Ad = New SqlClient.SqlDataAdapter(SQLstr, Database.Connection)
            Try
                DS.Clear()
                Ad.Fill(DS, "Tbl")
                ' Rebinding to table Tbl makes the grid run InitializeLayout and InitializeRow
                ' again, where columns are configured and row icons assigned.
                grdRozdily.SetDataBinding(DS, "Tbl")
            Finally
                Database.Close(Ad)
            End Try
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs whether the load succeeded or failed, so the buttons always match the rows the
            ' grid currently holds.
            Set_Tlacitka()
        End Try
            ' These cursor resets sit after the Try block, so they run after both success and a
            ' handled error. DoEvents on each side lets the pending window messages be processed
            ' around the cursor change.
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Configures the grid each time data is bound. It sets row-click selection with extended
    ''' multi-select (Delete loops over all selected rows), row filtering, multi-column sorting,
    ''' captions, number formats and the status icon column.
    ''' </summary>
    Private Sub grdRozdily_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdRozdily.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti

        'Skryti skupin
        e.Layout.Bands(0).ColHeadersVisible = True
        ' Two header lines leave room for the captions that contain vbCrLf, such as the
        ' cross-reference and document-number headers.
        e.Layout.Bands(0).ColHeaderLines = 2

        With e.Layout.Bands(0)
            ' By SELECT order, columns 0 to 5 are ID, ID_Stav, ID_Skupina, ID_Produkt, ID_Prijemka
            ' and iState. Any change to the start of either SELECT list in Nacist shifts which
            ' columns get hidden. The columns stay in the data because Set_Tlacitka, Edit, the
            ' tool handlers and InitializeRow read them.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True
            .Columns(3).Hidden = True
            .Columns(4).Hidden = True

            .Columns(5).Hidden = True

            ' Cross-reference columns are hidden in both modes. Group mode also hides the product
            ' code and supplier, which its query fills with empty strings.
            .Columns("Cizi_kod").Hidden = True
            .Columns("Cizi_znacka").Hidden = True
            If NaSkupinu Then
                .Columns("KodProduktu").Hidden = True
                .Columns("Dodavatel").Hidden = True
            End If

            'Caption
            .Columns("KodProduktu").Header.Caption = "Číslo produktu"
            .Columns("KodSkupiny").Header.Caption = "Číslo skupiny"
            .Columns("Dodavatel").Header.Caption = "Dodavatel"
            .Columns("Nazev").Header.Caption = "Název"
            .Columns("Znacka").Header.Caption = "Výrobce/značka"
            .Columns("Cena_MJ").Header.Caption = "Cena (MJ)"
            .Columns("Mnozstvi").Header.Caption = "Rozdíl"
            .Columns("StavZpracovani").Header.Caption = "Stav zpracování"
            .Columns("Skladem").Header.Caption = "Skladem (MJ)"
            .Columns("MoznostZpracovani").Header.Caption = "Zpracovatelnost"

            .Columns("Cizi_kod").Header.Caption = "Cizí" & vbCrLf & "kod"
            .Columns("Cizi_znacka").Header.Caption = "Cizí" & vbCrLf & "výrobce"

            'Format
            .Columns("Cena_MJ").Format = "#0.00"
            .Columns("Cena_Celkem").Format = "#0.00"
            .Columns("Mnozstvi").Format = "#0.00"
            .Columns("Skladem").Format = "#0.00"

            .Columns("Cizi_kod").Format = ""
            .Columns("Cizi_znacka").Format = ""

            .Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cena_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("Cizi_kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns("Cizi_znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            ' CisloVydej holds the number of whichever document ID_Prijemka points to, whether
            ' receipt or issue. It is empty for rows not yet posted.
            With .Columns("CisloVydej")
                .Header.Caption = "Skladový" & vbCrLf & "doklad"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With

            ' stock state
            With .Columns("StockStateImg")

                ' StockStateImg is an empty string column from the query and shows only the image
                ' InitializeRow assigns per row. For that reason it has a fixed 30-pixel width,
                ' sits near the front, and is kept out of filtering and sorting, which would only
                ' act on the empty text.
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center

                .Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center

                .Header.Appearance.Image = My.Resources.Resources.check_active_16
                .Header.Caption = ""

                .Width = 30
                .LockedWidth = True
                .MinWidth = 30
                .MaxWidth = 30

                'move to begin
                .Header.VisiblePosition = 1

                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled

            End With


        End With


        'Nacteni sumaci
        grdRozdily.SummariesAdd(SummaryType.Sum, "Cena_Celkem", Core.IxleZaGrid.SummaryField.SummaryFormat.CurrenyAllHalf)
        ' Together with the Cena_Celkem sum, the difference and stock columns get footer totals,
        ' all in the same currency-style format.
        grdRozdily.SummariesAdd(SummaryType.Sum, "Mnozstvi", Core.IxleZaGrid.SummaryField.SummaryFormat.CurrenyAllHalf)
        grdRozdily.SummariesAdd(SummaryType.Sum, "Skladem", Core.IxleZaGrid.SummaryField.SummaryFormat.CurrenyAllHalf)

        ' The stored layout under this key is applied after everything above, so any setting it
        ' restores replaces the one made earlier in this handler.
        IxlezaCaptionSublist1.GridLayout.LoadVzhled(grdRozdily, "INVENTURY_ZAPIS_SKLADU_7_1_365")

    End Sub

    ''' <summary>
    ''' Runs for each row on binding. The three named appearances are created once in the layout and
    ''' then shared, so each row only points at one of them. iState 0 shows the inactive check, 1
    ''' the warning and 10 the active check; any other value leaves the cell without an image.
    ''' </summary>
    Private Sub grdRozdily_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdRozdily.InitializeRow
        Dim iAppearance As Infragistics.Win.Appearance

        If Not grdRozdily.DisplayLayout.Appearances.Exists("APStateOK") Then
            iAppearance = New Infragistics.Win.Appearance("APStateOK")
            iAppearance.Image = My.Resources.Resources.check_inactive_16_b
            grdRozdily.DisplayLayout.Appearances.Add(iAppearance)
        End If

        If Not grdRozdily.DisplayLayout.Appearances.Exists("APStateFinished") Then
            iAppearance = New Infragistics.Win.Appearance("APStateFinished")
            iAppearance.Image = My.Resources.Resources.check_active_16
            grdRozdily.DisplayLayout.Appearances.Add(iAppearance)
        End If

        If Not grdRozdily.DisplayLayout.Appearances.Exists("APStateError") Then
            iAppearance = New Infragistics.Win.Appearance("APStateError")
            iAppearance.Image = My.Resources.Resources.warning__2_
            grdRozdily.DisplayLayout.Appearances.Add(iAppearance)
        End If

        ' Concatenating with an empty string turns a DBNull into "", which Val reads as 0. A
        ' missing iState would therefore show the OK icon instead of throwing.
        Select Case Val(e.Row.Cells("iState").Value & "")
            Case 0
                e.Row.Cells("StockStateImg").Appearance = grdRozdily.DisplayLayout.Appearances("APStateOK")
            Case 1
                e.Row.Cells("StockStateImg").Appearance = grdRozdily.DisplayLayout.Appearances("APStateError")
            Case 10
                e.Row.Cells("StockStateImg").Appearance = grdRozdily.DisplayLayout.Appearances("APStateFinished")
        End Select

    End Sub

    ''' <summary>
    ''' Derives every toolbar and button state from the current selection, the row count and
    ''' iUzavreno. It is called after loads, selection changes, and key and mouse input, so no other
    ''' code keeps these states in sync.
    ''' </summary>
    Private Sub Set_Tlacitka()

        ' ID_Prijemka is SkladDoklad.ID from a left join. It has a value only after
        ' SaveItemStateInfo has linked the row to a document, so Edit stays off until then.
        If grdRozdily.SelectedID("ID_Prijemka") > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If

        If grdRozdily.Selected.Rows.Count > 0 Then

            ' A closed stocktake keeps its difference rows read-only, so deleting and price edits
            ' are blocked.
            If iUzavreno = False Then
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("EditPrice").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("EditPrice").SharedProps.Enabled = False
            End If

            ' Opening the product card needs a product ID. Group-mode rows are inserted with
            ' ID_Produkt -1, so this tool stays off for them.
            If grdRozdily.SelectedID("ID_Produkt") > 0 Then
                UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = False
            End If

            If grdRozdily.SelectedID("ID_Skupina") > 0 Then
                UltraToolbarsManager1.Tools("OpenPKS").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("OpenPKS").SharedProps.Enabled = False
            End If


        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("EditPrice").SharedProps.Enabled = False

            UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("OpenPKS").SharedProps.Enabled = False
        End If

        ' The row count sets btnZapis here, but the closed-flag block below runs last and makes
        ' the final decision for btnZapis and btnTiskZaverky.
        If grdRozdily.Rows.Count = 0 Then
            btnZapis.Enabled = False
            btnTiskZaverky.Enabled = False

        Else

            btnZapis.Enabled = True
            btnTiskZaverky.Enabled = False

        End If

        ' For an open stocktake, rebuilding, posting and the book-source checkbox are available
        ' and the closing printout is not. A closed stocktake gets the reverse.
        If iUzavreno = False Then
            btnNacteni.Enabled = True
            btnZapis.Enabled = True
            btnTiskZaverky.Enabled = False
            chkAktualUzaverka.Enabled = True

        Else
            btnNacteni.Enabled = False
            btnZapis.Enabled = False
            btnTiskZaverky.Enabled = True
            chkAktualUzaverka.Enabled = False

        End If


    End Sub
    ''' <summary>
    ''' Keyboard navigation can change the selected rows, so the button states are recomputed.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' A mouse selection changes the selected rows without a key press, so the buttons are
    ''' refreshed here as well.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Opens the selected row's document on double-click, but only when the pointer was over a row
    ''' or something inside one; double-clicks on headers or empty space are ignored. The row found
    ''' is only used as a check. Edit acts on the selection, which the preceding click has already
    ''' set because clicks select whole rows.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iGrid As UltraGrid = DirectCast(sender, UltraGrid)
        Dim iR As RowUIElement

        Dim lastUIElementEntered As Infragistics.Win.UIElement = iGrid.DisplayLayout.UIElement.LastElementEntered()

        If TypeOf lastUIElementEntered Is RowUIElement Then
            iR = DirectCast(lastUIElementEntered, RowUIElement)
        Else
            ' Cells and other elements inside a row are walked up to their RowUIElement. Finding
            ' none means the click was not on a row.
            iR = DirectCast(lastUIElementEntered.GetAncestor(GetType(RowUIElement)), RowUIElement)

            If iR Is Nothing Then
                Exit Sub
            End If
        End If

        Edit()

    End Sub

    ''' <summary>
    ''' Opens the selected row's linked document in the editor that matches its type, asking
    ''' StcokDocumentType whether the ID is a receipt or an issue. Any other type opens nothing. A
    ''' row without a document gets an information message instead.
    ''' </summary>
    Private Sub Edit()
        Dim IDPrijemka As Integer

        IDPrijemka = grdRozdily.SelectedID("ID_Prijemka")

        If IDPrijemka > 0 Then
            Select Case Warehouse.UI.StcokDocumentType(IDPrijemka)
                Case Warehouse.Enums.DruhPohybu.Prijem
                    Warehouse.Prijemka.GetNew.Open(IDPrijemka)
                Case Warehouse.Enums.DruhPohybu.Vydej
                    Warehouse.Vydejka.GetNew.Open(IDPrijemka)
            End Select
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Skladový dokument neexistuje.", MsgBoxStyle.Information, Nothing, "")
        End If

    End Sub

    ''' <summary>
    ''' Dispatches toolbar commands by key. The outer Catch reports any error a branch does not
    ''' handle itself, and unknown keys do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Dim NovaCena As Double

            Select Case e.Tool.Key

                Case "Edit"
                    Edit()
                Case "ExportItems"
                    Exporting.DataExporter.ExportGrid(grdRozdily)

                Case "EditPrice"
                    ' Price editing needs the access right checked by OveritOpravneni and exactly
                    ' one selected row. Otherwise nothing is changed.
                    If Users.AccessRightManager.OveritOpravneni(630) = False Then Exit Sub
                    If grdRozdily.Selected.Rows.Count = 1 Then
                        NovaCena = Database.cSysnum(grdRozdily.SelectedValue("Cena_MJ"))

                        ' The current price is offered as the default, and InputBox returns an
                        ' empty string on Cancel. The value is written only when cSysnum turns it
                        ' into a number above zero, so a zero or negative price cannot be entered
                        ' here.
                        Dim bretval As String = InputBox("Zadejte skladovou cenu", "Zadejte skladovou cenu", NovaCena)

                        If Database.cSysnum(bretval) > 0.0 Then
                            Dim sqlCom As New SqlClient.SqlCommand

                            Try
                                ' Only INVENTURA_MP.Cena_MJ of this row changes. Cena_Celkem in
                                ' the grid is recomputed from it by the reload that follows.
                                sqlCom.CommandText = "UPDATE INVENTURA_MP SET " & _
                                                     "Cena_MJ=" & Database.cSQLnum(Database.cSysnum(bretval)) & " WHERE ID=" & grdRozdily.Selected.Rows(0).Cells("ID").Value
                                sqlCom.Connection = Database.Connection
                                sqlCom.ExecuteNonQuery()

                                Nacist()
                            Catch ex As Exception
                                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
                            Finally
                                Database.Close(sqlCom)

                            End Try

                        End If
                    End If

                Case "OpenPK"
                    If grdRozdily.Selected.Rows.Count = 1 Then
                        Produkty.Produkt.GetNew.Open(grdRozdily.SelectedID("ID_Produkt"))
                    End If

                Case "OpenPKS"
                    If grdRozdily.Selected.Rows.Count = 1 Then
                        Produkty.Skupina.GetNew.Open(grdRozdily.SelectedID("ID_Skupina"))
                    End If

                Case "Delete"
                    ' Deleting difference rows is for supervisors only and needs a Yes
                    ' confirmation. The rows are removed one DELETE at a time through a reused
                    ' command with no transaction. If one fails, the earlier ones stay deleted and
                    ' the error is reported.
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then

                        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané položky?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

                        Dim sqlCom As New SqlClient.SqlCommand
                        Dim Row As UltraGridRow
                        sqlCom.Connection = Database.Connection

                        Try
                            For Each Row In grdRozdily.Selected.Rows
                                sqlCom.CommandText = "DELETE	INVENTURA_MP  WHERE ID=" & Row.Cells("ID").Value
                                sqlCom.ExecuteNonQuery()
                            Next

                            Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information, Nothing, "")
                            ' Reloading rebinds the grid, so the deleted rows disappear and the
                            ' buttons follow the now empty selection.
                            Nacist()
                        Catch ex As Exception
                            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
                        Finally
                            Database.Close(sqlCom)
                        End Try

                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Oprávnění má pouze správce.", MsgBoxStyle.Information, Nothing, "")
                    End If


                ' Reloads only; the difference rows are not rebuilt.
                Case "Aktualizovat"
                    Nacist()

            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Find on the find bar only reloads. The grid query takes no search text from it.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' Rebuilds the difference rows from the count and book data, then shows them. Because
    ''' ZpracovatRozdily first deletes all rows of the stocktake, any earlier states, price edits
    ''' and document links are discarded with them.
    ''' </summary>
    Private Sub btnNacteni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNacteni.Click
        ZpracovatRozdily()
        Nacist()
    End Sub

    ''' <summary>
    ''' Posts the differences after a Yes confirmation. When ValidateDiffStates finds no blocked
    ''' row, the user confirms a password and posting runs in the mode set by NaSkupinu. Cancelling
    ''' the password stops before anything is written.
    ''' </summary>
    Private Sub btnZpracovat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZapis.Click
        If Ixleza.Controls.UI.MsgboxTranslated("Provést zápis inventárních rozdílů?", vbYesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        If ValidateDiffStates() Then
            If Users.UI.ConfirmPasswordDialog() = False Then Exit Sub
            If NaSkupinu = False Then
                Zpracovani1()
            Else
                Zpracovani1Skupina()
            End If

            Nacist()
        Else
            ' With blocked rows present, only a supervisor can post, after a second confirmation;
            ' anyone else gets a message and nothing is posted. In the supervisor branch the grid
            ' is reloaded whichever answer is given.
            If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                If Ixleza.Controls.UI.MsgboxTranslated("Některé položky nejsou skladem v dostatečném množství nebo nemají skladovou cenu. Pokračovat ve zpracování?", vbYesNo, Nothing, "") = MsgBoxResult.Yes Then
                    If NaSkupinu = False Then
                        Zpracovani1()
                    Else
                        Zpracovani1Skupina()
                    End If

                End If
                Nacist()
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Některé položky nejsou skladem v dostatečném množství nebo nemají skladovou cenu. V takovém případě je položky potřeba opravit nebo musí zápis provést člen skupiny SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces all INVENTURA_MP rows of the stocktake with freshly computed differences, using one
    ''' batch of DELETE, INSERT and UPDATE sent as a single command. Each new row starts with no
    ''' state and no document, so it counts as unprocessed. The closing UPDATE links each row to the
    ''' card in warehouse iIDSklad with the same product. Rows without such a card keep
    ''' ID_SkladKarta empty, which Nacist and ValidateDiffStates then see as no linked stock.
    ''' </summary>
    Private Sub ZpracovatRozdily()
        Try
            Dim sqlCom As SqlClient.SqlCommand
            Dim SQLstr As String
            SQLstr = ""

            ' Product mode reads the book side from INVENTURA_SkladAC when chkAktualUzaverka is
            ' checked and from INVENTURA_Sklad otherwise, with IIf choosing the table name as the
            ' string is built. In these tables ID_Produkt is the group and ID_Podprodukt the
            ' product, and they become ID_Skupina and ID_Produkt of the new rows.
            If NaSkupinu = False Then
                ' ProductList is the union of pairs seen on either side, grouped so each appears
                ' once; an item that is only counted or only booked still gets a row. Pairs with
                ' zero difference are dropped. The unit price is the counted value divided by the
                ' counted quantity, or the book card's FIFO_Cena when the counted value is 0.
                ' Example: counted 10 worth 50 against book 7 gives Rozdil 3, price 5, CenaCelkem
                ' 15 and Cena_MJ 15 / 3 = 5.
                SQLstr = "DELETE INVENTURA_MP WHERE ID_Inventura=" & iIDInvnetura & " " & _
                         "INSERT INTO    INVENTURA_MP " & _
                         "               (" & _
                         "               ID_Skupina, " & _
                         "               ID_Produkt, " & _
                         "               ID_Inventura, " & _
                         "               Mnozstvi, " & _
                         "               Cena_MJ " & _
                         "                )" & _
                         "               " & _
                         "SELECT         " & _
                         "               ID_Skupina, " & _
                         "               ID_Produkt, " & _
                         "               ID_Inventura, " & _
                         "               Mnozstvi, " & _
                         "               CenaCelkem / Mnozstvi as Cena_MJ " & _
                         "   FROM ( " & _
                         "SELECT         " & _
                         "               ID_Skupina, " & _
                         "               ID_Produkt, " & _
                         "               ID_Inventura, " & _
                         "               sum(Rozdil) as Mnozstvi, " & _
                         "               sum(RozdilCena * Rozdil) as CenaCelkem " & _
                         "   FROM ( " & _
                         "SELECT          " & _
                         "               CASE WHEN isnull(INVENTURA_Zapis.ID_Produkt,-1) > 0 THEN INVENTURA_Zapis.ID_Produkt ELSE " & IIf(chkAktualUzaverka.Checked = True, "INVENTURA_SkladAC", "INVENTURA_Sklad") & ".ID_Produkt END as ID_Skupina ,  " & _
                         "               CASE WHEN isnull(INVENTURA_Zapis.ID_Podprodukt,-1) > 0 THEN INVENTURA_Zapis.ID_Podprodukt ELSE " & IIf(chkAktualUzaverka.Checked = True, "INVENTURA_SkladAC", "INVENTURA_Sklad") & ".ID_Podprodukt END as ID_Produkt,  " & _
                         "               " & iIDInvnetura & " ID_Inventura,  " & _
                         "               isnull(INVENTURA_Zapis.Mnozstvi,0) - isnull(" & IIf(chkAktualUzaverka.Checked = True, "INVENTURA_SkladAC", "INVENTURA_Sklad") & ".Mnozstvi,0) as Rozdil ,  " & _
                         "               CASE WHEN  isnull(INVENTURA_Zapis.Cena_Skladova,0.0) = 0.0 THEN " & _
                         "                       isnull(SKLAD_Karty.FIFO_Cena,0.0) " & _
                         "               ELSE    " & _
                         "                       isnull(INVENTURA_Zapis.Cena_Skladova,0.0) / isnull(INVENTURA_Zapis.Mnozstvi,0) " & _
                         "               END as  RozdilCena  " & _
                         "FROM           (SELECT ID_Produkt,ID_PodProdukt,ID_Inventura " & _
                         "FROM (SELECT ID_Produkt,ID_PodProdukt,ID_Inventura FROM " & IIf(chkAktualUzaverka.Checked = True, "INVENTURA_SkladAC", "INVENTURA_Sklad") & " WHERE ID_Inventura=" & iIDInvnetura & " " & _
                         "UNION SELECT ID_Produkt,ID_PodProdukt,ID_Inventura FROM Inventura_Zapis WHERE ID_Inventura=" & iIDInvnetura & ") ProductList " & _
                         "GROUP BY ID_Produkt,ID_PodProdukt,ID_Inventura) ProductList " & _
                         "               LEFT OUTER JOIN " & _
                         "               " & IIf(chkAktualUzaverka.Checked = True, "INVENTURA_SkladAC", "INVENTURA_Sklad") & " ON " & IIf(chkAktualUzaverka.Checked = True, "INVENTURA_SkladAC", "INVENTURA_Sklad") & ".ID_Inventura=ProductList.ID_Inventura AND " & IIf(chkAktualUzaverka.Checked = True, "INVENTURA_SkladAC", "INVENTURA_Sklad") & ".ID_Podprodukt=ProductList.ID_Podprodukt " & _
                         "               LEFT OUTER JOIN " & _
                         "               std_Produkty " & _
                         "               ON  ProductList.ID_Produkt = std_Produkty.ID  " & _
                         "               LEFT OUTER JOIN " & _
                         "               (SELECT Sum(Mnozstvi) as Mnozstvi , sum(isnull(Cena_MJ_Skladova,0.0) * isnull(Mnozstvi,0.0)) as Cena_Skladova, ID_Podprodukt, ID_Produkt, ID_Inventura FROM INVENTURA_Zapis GROUP BY ID_Podprodukt,ID_Inventura,ID_Produkt ) INVENTURA_Zapis " & _
                         "               ON  ProductList.ID_Podprodukt = INVENTURA_Zapis.ID_Podprodukt AND  ProductList.ID_Inventura = INVENTURA_Zapis.ID_Inventura " & _
                         "               LEFT OUTER JOIN " & _
                         "               (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty " & _
                         "               ON  ProductList.ID_Podprodukt = Produkty.ID  " & _
                         "               LEFT OUTER JOIN " & _
                         "               SYSTEM_Kontakty " & _
                         "               ON  Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID  " & _
                         "               LEFT JOIN " & _
                         "               SKLAD_Karty ON SKLAD_Karty.ID=" & IIf(chkAktualUzaverka.Checked = True, "INVENTURA_SkladAC", "INVENTURA_Sklad") & ".ID_SkladKarta " & _
                         "WHERE          isnull(" & IIf(chkAktualUzaverka.Checked = True, "INVENTURA_SkladAC", "INVENTURA_Sklad") & ".Mnozstvi,0) - isnull(INVENTURA_Zapis.Mnozstvi,0) <> 0 " & _
                         "    ) DTBL " & _
                         "GROUP BY " & _
                         "               ID_Skupina, " & _
                         "               ID_Produkt, " & _
                         "               ID_Inventura " & _
                         ") DTBL2 " & _
                         "      " & _
                         "      " & _
                         "UPDATE        INVENTURA_MP " & _
                         "SET           INVENTURA_MP.ID_SkladKarta=SkladKarty.ID  " & _
                         "FROM          INVENTURA_MP " & _
                         "              JOIN " & _
                         "              (SELECT ID , ID_Produkt FROM SKLAD_Karty WHERE ID_Sklad=" & iIDSklad & ") SkladKarty ON SkladKarty.ID_Produkt=INVENTURA_MP.ID_Produkt " & _
                         "WHERE         INVENTURA_MP.ID_Inventura=" & iIDInvnetura & " " & _
                         "              "



            Else
                ' Group mode always reads INVENTURA_Sklad, so chkAktualUzaverka has no effect
                ' here, and every row gets ID_Produkt -1. Rozdil is the counted minus the book
                ' quantity per group. The price is the average FIFO_Cena over the warehouse's
                ' cards of that group that have a positive FIFO price, or the group's Cena_Nakupni
                ' when there is none. Example: cards priced 10 and 20 give 15; no priced card with
                ' purchase price 12 gives 12.
                SQLstr = "DELETE INVENTURA_MP WHERE ID_Inventura=" & iIDInvnetura & " " & _
                     "INSERT INTO    INVENTURA_MP " & _
                     "               ( " & _
                     "              ID_Skupina, " & _
                     "              ID_Produkt, " & _
                     "              ID_Inventura, " & _
                     "              Mnozstvi, " & _
                     "              Cena_MJ " & _
                     "              ) " & _
                     "SELECT     " & _
                     "           ID_Skupina, " & _
                     "           ID_Produkt, " & _
                     "           ID_Inventura, " & _
                     "           Mnozstvi, " & _
                     "           CenaCelkem / Mnozstvi as Cena_MJ " & _
                     "FROM ( " & _
                     "SELECT     " & _
                     "           ID_Skupina, " & _
                     "           ID_Produkt, " & _
                     "           ID_Inventura, " & _
                     "           sum(Rozdil) as Mnozstvi, " & _
                     "           sum(RozdilCena * Rozdil) as CenaCelkem " & _
                     "FROM ( " & _
                     "SELECT  " & _
                     "           CASE WHEN isnull(INVENTURA_Zapis.ID_Produkt,-1) > 0 THEN INVENTURA_Zapis.ID_Produkt ELSE INVENTURA_Sklad.ID_Produkt END as ID_Skupina ,  " & _
                     "            -1 as ID_Produkt, " & _
                     "           " & iIDInvnetura & " ID_Inventura,  " & _
                     "           isnull(INVENTURA_Zapis.Mnozstvi,0.00) - isnull(INVENTURA_Sklad.Mnozstvi,0.00) as Rozdil ,  " & _
                     "           CASE WHEN isnull(SKLAD_Karty.FIFO_Cena,0.00) > 0.00 THEN SKLAD_Karty.FIFO_Cena ELSE isnull(Skupiny.Cena_Nakupni,0.0) END as  RozdilCena  " & _
                     "FROM			(SELECT ID_Produkt, ID_Inventura  " & _
                     "FROM (SELECT ID_Produkt, ID_Inventura FROM  " & _
                     " INVENTURA_Sklad  WHERE ID_Inventura=" & iIDInvnetura & " " & _
                     "UNION SELECT ID_Produkt, ID_Inventura  FROM Inventura_Zapis WHERE ID_Inventura=" & iIDInvnetura & ") ProductList " & _
                     "GROUP BY ID_Produkt, ID_Inventura ) ProductList  " & _
                     "              LEFT JOIN  " & _
                     "              INVENTURA_Sklad  ON  INVENTURA_Sklad.ID_Inventura=ProductList.ID_Inventura AND  INVENTURA_Sklad.ID_Produkt=ProductList.ID_Produkt " & _
                     "               LEFT JOIN " & _
                     "               std_Produkty " & _
                     "               ON  ProductList.ID_Produkt = std_Produkty.ID  " & _
                     "              " & _
                     "               LEFT JOIN " & _
                     "               SKLAD_Produkty Skupiny " & _
                     "               ON  ProductList.ID_Produkt = Skupiny.ID  " & _
                     "               " & _
                     "               LEFT JOIN " & _
                     "               (SELECT Sum(Mnozstvi) as Mnozstvi , sum(isnull(Cena_MJ_Skladova,0.0) * isnull(Mnozstvi,0.0)) as Cena_Skladova, ID_Produkt , ID_Inventura FROM INVENTURA_Zapis GROUP BY ID_Produkt,ID_Inventura) INVENTURA_Zapis " & _
                     "               ON  ProductList.ID_Produkt = INVENTURA_Zapis.ID_Produkt AND  ProductList.ID_Inventura = INVENTURA_Zapis.ID_Inventura " & _
                     "             LEFT JOIN " & _
                     "             (SELECT AVG(FIFO_Cena) as FIFO_Cena, SKLAD_Produkty.ID_Parent FROM SKLAD_Karty with (nolock) LEFT JOIN SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID WHERE SKLAD_Karty.ID_Sklad=" & iIDSklad & " AND SKLAD_Karty.FIFO_Cena > 0 GROUP BY SKLAD_Produkty.ID_Parent) SKLAD_Karty ON SKLAD_Karty.ID_Parent = ProductList.ID_Produkt " & _
                     "               WHERE			isnull(INVENTURA_Sklad.Mnozstvi,0.00) - isnull(INVENTURA_Zapis.Mnozstvi,0.00) != 0.00 " & _
                     "    ) DTBL " & _
                     "GROUP BY " & _
                     "               ID_Skupina, " & _
                     "               ID_Produkt, " & _
                     "               ID_Inventura " & _
                     ") DTBL2 " & _
                     "            UPDATE        INVENTURA_MP " & _
                     "SET           INVENTURA_MP.ID_SkladKarta=SkladKarty.ID  " & _
                     "FROM          INVENTURA_MP " & _
                     "              JOIN " & _
                     "              (SELECT ID , ID_Produkt FROM SKLAD_Karty WHERE ID_Sklad=" & iIDSklad & ") SkladKarty ON SkladKarty.ID_Produkt=INVENTURA_MP.ID_Produkt " & _
                     "WHERE         INVENTURA_MP.ID_Inventura=" & iIDInvnetura & " " & _
                     "              "

            End If


            ' The batch can touch many rows, so the timeout is raised to 180 seconds. Any error is
            ' reported by the Catch, and btnNacteni_Click reloads the grid afterwards either way.
            sqlCom = New SqlClient.SqlCommand(SQLstr, Database.Connection)
            sqlCom.CommandTimeout = 180
            sqlCom.ExecuteNonQuery()
            Database.Close(sqlCom)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Per-supplier posting. It lists the distinct suppliers of the stocktake's products, and for
    ''' each with an ID above zero creates at most one receipt for positive and one issue for
    ''' negative differences. Rows whose product has no supplier are not posted here. After the
    ''' loop, or an early stop, the stocktake is flagged closed and stocked with the current user
    ''' and server time. The task window is then hidden and OnFinish raised in any case.
    ''' </summary>
    Private Sub Zpracovani1()
        Dim AtChMaxLimit As Boolean = False

        UserInterface.UI.TaskShow(ParentForm, "Zpracování inventárních rozdílů", "Zpracování inventárních rozdílů", "Probíhá zpracování inventárních rozdílů...", True)

        Try

            Dim sqlCom As SqlClient.SqlCommand
            Dim SQLstr As String
            Dim sqlReader As SqlClient.SqlDataReader

            Try
                '----------------------------------------------------
                'VSE NA DODAVATELE
                '----------------------------------------------------
                SQLstr = "SELECT         ID_Dodavatel,Dodavatel FROM (SELECT " & _
                         "                        INVENTURA_MP.ID, " & _
                         "                INVENTURA_MP.ID_Stav, " & _
                         "                " & _
                         "                  Produkty.Kod_Zbozi as KodProduktu,   " & _
                         "                 Skupiny.Kod_Zbozi as KodSkupiny,   " & _
                         "              " & _
                         "               SYSTEM_Kontakty.ID as ID_Dodavatel , " & _
                         "              " & _
                         "                 SYSTEM_Kontakty.JeDodavatel_Zkratka as Dodavatel ,   " & _
                         "             " & _
                         "                SKLAD_CIS_Nazvy.Nazev ,   " & _
                         "             " & _
                         "                Skupiny.TecDoc_BrandName as Znacka ,  " & _
                         "             " & _
                         "               INVENTURA_MP.Cena_MJ,   " & _
                         "             " & _
                         "                INVENTURA_MP.Cena_Celkem,   " & _
                         "               " & _
                         "                INVENTURA_MP.Mnozstvi,   " & _
                         "             " & _
                         "                CASE WHEN isnull(ID_Stav,0) = 0 THEN 'Nezpracováno' WHEN isnull(ID_Stav,0) = 1 THEN 'V pořádku' WHEN isnull(ID_Stav,0) = 3 THEN 'Chyba při zpracování' END as StavZpracovani " & _
                         "FROM           INVENTURA_MP  " & _
                         "              " & _
                         "                LEFT JOIN  " & _
                         "                (SELECT * FROM SKLAD_Produkty WHERE ID_Level=2) Produkty  ON Produkty.ID=INVENTURA_MP.ID_Produkt  " & _
                         "              " & _
                         "                LEFT JOIN  " & _
                         "                (SELECT * FROM SKLAD_Produkty WHERE ID_Level=1) Skupiny  ON Produkty.ID_Parent=Skupiny.ID  " & _
                         "              " & _
                         "                LEFT JOIN  " & _
                         "                SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev  " & _
                         "              " & _
                         "                LEFT JOIN  " & _
                         "                SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Produkty.ID_Dodavatel  " & _
                         "WHERE          INVENTURA_MP.ID_Inventura=" & iIDInvnetura & ") DTBL " & _
                         "GROUP BY " & _
                         "Dodavatel, ID_Dodavatel "

                ' The reader stays open while Zpracovat2_Prijem and Zpracovat2_Vydej run their own
                ' commands for each supplier it returns.
                sqlCom = New SqlClient.SqlCommand(SQLstr, Database.Connection)
                sqlReader = sqlCom.ExecuteReader()
                While sqlReader.Read()

                    ' A NULL supplier ID becomes 0 through the empty-string concatenation and is
                    ' skipped, so those rows stay unprocessed.
                    If Val(sqlReader("ID_Dodavatel") & "") > 0 Then
                        Zpracovat2_Prijem(sqlReader("ID_Dodavatel"))
                        Zpracovat2_Vydej(sqlReader("ID_Dodavatel"))

                        ' The progress text names the supplier just processed. AtChMaxLimit is
                        ' handed to TaskChange and checked right after it, and the loop ends once
                        ' it is True.
                        UserInterface.UI.TaskChange("Zpracování inventárních rozdílů", "Zpracování inventárních rozdílů", "Probíhá zpracování inventárních rozdílů..." & vbCrLf & "Dodavatel: " & sqlReader("Dodavatel") & "", AtChMaxLimit)

                        If AtChMaxLimit = True Then Exit While
                    End If

                End While

                Database.Close(sqlReader, sqlCom)

                '----------------------------------------------------

                SQLstr = "UPDATE     INVENTURA SET " & _
                         "       Uzavreno_Datum = GetDate(), " & _
                         "            Uzavreno=1, " & _
                         "			ID_Podepsal=" & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
                         "			Naskladneno_Datum = GetDate(), " & _
                         "            Naskladneno_IDUzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
                         "           Naskladneno=1 WHERE      ID=" & iIDInvnetura
                ' The stocktake is closed regardless of how many rows ended in state 3. Failed
                ' rows stay in the grid with the warning icon, inside a stocktake that is now
                ' locked for editing.
                sqlCom = New SqlClient.SqlCommand(SQLstr, Database.Connection)
                sqlCom.ExecuteNonQuery()
                Database.Close(sqlCom)

            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            End Try
        Finally
            UserInterface.UI.TaskHide()
            RaiseEvent OnFinish()
        End Try

    End Sub
    ''' <summary>
    ''' Posts one supplier's positive, still unprocessed differences as a single receipt. The inner
    ''' joins keep only rows whose product and group both exist. When the query returns nothing, no
    ''' receipt is created.
    ''' </summary>
    Private Sub Zpracovat2_Prijem(ByVal IDDodavatel As Integer)
        Try
            Dim sqlCom As SqlClient.SqlCommand
            Dim SQLstr As String
            Dim sqlReader As SqlClient.SqlDataReader

            SQLstr = "SELECT         INVENTURA_MP.ID, " & _
                     "                Produkty.ID as ID_Produkt , " & _
                     "               Skupiny.ID as ID_Skupina , " & _
                     "               INVENTURA_MP.Cena_MJ as RozdilCena,   " & _
                     "                  INVENTURA_MP.Mnozstvi as Rozdil   " & _
                     "  FROM           INVENTURA_MP " & _
                     "              " & _
                     "                JOIN " & _
                     "                (SELECT * FROM SKLAD_Produkty WHERE ID_Level=2) Produkty  ON Produkty.ID=INVENTURA_MP.ID_Produkt " & _
                     "              " & _
                     "                JOIN " & _
                     "                (SELECT * FROM SKLAD_Produkty WHERE ID_Level=1) Skupiny  ON Produkty.ID_Parent=Skupiny.ID " & _
                     "WHERE          INVENTURA_MP.ID_Inventura=" & iIDInvnetura & " AND " & _
                     "               Produkty.ID_Dodavatel=" & IDDodavatel & " AND " & _
                     "               INVENTURA_MP.Mnozstvi >0.0 AND " & _
                     "               isnull(INVENTURA_MP.ID_Stav,0) = 0 "

            sqlCom = New SqlClient.SqlCommand(SQLstr, Database.Connection)
            sqlReader = sqlCom.ExecuteReader()

            Dim IDDoklad As Integer = -1
            Dim Cena As Double
            Dim IDMJ As Integer
            Dim IDProdukt As Integer, IDSkupina As Integer
            Dim IDSkladKarta As Integer
            Dim Qty As Double

            IDDoklad = -1
            If sqlReader.HasRows Then
                ' The receipt is created before the first line. Its ID is written to every row
                ' posted on it, so the grid can open it later.
                IDDoklad = Warehouse.Prijemka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDodavatel, -1, Warehouse.Enums.DruhPrijmu.InventurniZapis, Now)

                While sqlReader.Read


                    IDProdukt = Val(sqlReader("ID_Produkt") & "")
                    IDSkupina = Val(sqlReader("ID_Skupina") & "")
                    ' The stock card and base unit are looked up per line: the card by product and
                    ' warehouse, the unit from the product's group.
                    IDSkladKarta = Warehouse.SkladoveKarty.Karta.GetID(IDProdukt, iIDSklad, True)
                    IDMJ = Produkty.Skupina.MernaJednotka_Zakladni(IDSkupina)

                    ' Math.Abs keeps quantity and price positive. The direction of the movement
                    ' comes from the document type, not from the sign.
                    Qty = Math.Abs(Database.cSysnum(sqlReader("Rozdil") & ""))
                    Cena = Math.Abs(Database.cSysnum(sqlReader("RozdilCena") & ""))

                    ' CreateItem returning an ID above zero marks the row state 1; anything else
                    ' marks it state 3. In both cases the row keeps the receipt ID.
                    If Warehouse.Prijemka.CreateItem(IDDoklad, IDProdukt, IDSkladKarta, IDMJ, Qty, "", Cena, Cena, 0) > 0 Then
                        SaveItemStateInfo(sqlReader("ID"), IDDoklad, True)
                    Else
                        SaveItemStateInfo(sqlReader("ID"), IDDoklad, False)
                    End If

                End While

                ' Links the receipt to the stocktake once all lines are written.
                SaveVydejkaPrijemka(IDDoklad)

            End If

            Database.Close(sqlReader, sqlCom)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Issue counterpart for negative, unprocessed rows of one supplier. It creates one issue in
    ''' warehouse iIDSklad with the supplier as both partners, flags it internal, and posts the
    ''' absolute shortfall per row. Example: Mnozstvi -4 becomes an issue line of 4 at price
    ''' abs(Cena_MJ).
    ''' </summary>
    Private Sub Zpracovat2_Vydej(ByVal IDDodavatel As Integer)
        Try
            Dim sqlCom As SqlClient.SqlCommand
            Dim SQLstr As String
            Dim sqlReader As SqlClient.SqlDataReader

            SQLstr = "SELECT               INVENTURA_MP.ID, " & _
                     "                Produkty.ID as ID_Produkt , " & _
                     "               Skupiny.ID as ID_Skupina , " & _
                     "               INVENTURA_MP.Cena_MJ as RozdilCena,   " & _
                     "                  INVENTURA_MP.Mnozstvi as Rozdil   " & _
                     "  FROM           INVENTURA_MP " & _
                     "              " & _
                     "                JOIN " & _
                     "                (SELECT * FROM SKLAD_Produkty WHERE ID_Level=2) Produkty  ON Produkty.ID=INVENTURA_MP.ID_Produkt " & _
                     "              " & _
                     "                JOIN " & _
                     "                (SELECT * FROM SKLAD_Produkty WHERE ID_Level=1) Skupiny  ON Produkty.ID_Parent=Skupiny.ID " & _
                     "WHERE          INVENTURA_MP.ID_Inventura=" & iIDInvnetura & " AND " & _
                     "               Produkty.ID_Dodavatel=" & IDDodavatel & " AND " & _
                     "               INVENTURA_MP.Mnozstvi < 0.0 AND " & _
                     "               isnull(INVENTURA_MP.ID_Stav,0) = 0 "

            sqlCom = New SqlClient.SqlCommand(SQLstr, Database.Connection)
            sqlReader = sqlCom.ExecuteReader()

            Dim IDDoklad As Integer = -1
            Dim Cena As Double
            Dim IDMJ As Integer
            Dim IDProdukt As Integer, IDSkupina As Integer
            Dim IDSkladKarta As Integer
            Dim Qty As Double

            IDDoklad = -1
            If sqlReader.HasRows Then
                Dim OptVydej As New Warehouse.Vydejka.CreateOptions
                IDDoklad = Warehouse.Vydejka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDodavatel, IDDodavatel, Warehouse.Enums.DruhVydeje.InventureniZapis, iIDSklad, False, -1, OptVydej)
                Warehouse.Vydejka.InterniVydejka(IDDoklad) = True


                While sqlReader.Read

                    IDProdukt = Val(sqlReader("ID_Produkt") & "")
                    IDSkupina = Val(sqlReader("ID_Skupina") & "")
                    IDSkladKarta = Warehouse.SkladoveKarty.Karta.GetID(IDProdukt, iIDSklad, True)
                    IDMJ = Produkty.Skupina.MernaJednotka_Zakladni(IDSkupina)

                    Qty = Math.Abs(Database.cSysnum(sqlReader("Rozdil") & ""))
                    Cena = Math.Abs(Database.cSysnum(sqlReader("RozdilCena") & ""))

                    ' Cena fills all three price arguments. The other arguments are fixed values,
                    ' so only document, product, card, unit, quantity and price vary per line.
                    If Warehouse.Vydejka.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad, IDProdukt, IDSkladKarta, IDMJ, Qty, "", Cena, Cena, Cena, -1, 0, False, -1, True, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1, -1) > 0 Then
                        SaveItemStateInfo(sqlReader("ID"), IDDoklad, True)
                    Else
                        SaveItemStateInfo(sqlReader("ID"), IDDoklad, False)
                    End If

                End While

                ' Setting the flag again after the lines leaves the finished issue marked
                ' internal.
                Warehouse.Vydejka.InterniVydejka(IDDoklad) = True
                SaveVydejkaPrijemka(IDDoklad)

            End If

            Database.Close(sqlReader, sqlCom)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Group-mode posting in two passes. First it reads all rows of the stocktake and plans the
    ''' lines in ListPrijem and ListVydej; then it writes one receipt and one issue, both under the
    ''' primary supplier. Nothing is created without a primary supplier. That early exit still runs
    ''' the Finally, so progress is hidden and OnFinish is raised.
    ''' </summary>
    Private Sub Zpracovani1Skupina()
        Dim AtChMaxLimit As Boolean = False


        Dim sqlCom As New SqlClient.SqlCommand
        sqlCom.Connection = Database.Connection

        Dim sqlReader As SqlClient.SqlDataReader = Nothing


        Try

            Dim SQLstr As String

            Dim IDPrimarniDodavatel As Integer = IDDodavatelPrimarni
            If IDPrimarniDodavatel < 1 Then
                Ixleza.Controls.UI.MsgboxTranslated("Není nastaven primární dodavatel. Nelze pokračovat v zápisu inventury.", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If

            Dim ListPrijem As New List(Of InventItem)
            Dim ListVydej As New List(Of InventItem)

            Dim iPositive As Double, iNegative As Double
            Dim iItem As InventItem
            Dim pCurrentNegative As Double
            Dim PreviousQty As Double
            Dim ID As Integer
            Dim dicStocks As SortedList(Of Integer, Double)

            '----------------------------------------------------
            'VSE NA DODAVATELE
            '----------------------------------------------------
            SQLstr = "SELECT         INVENTURA_MP.ID, " & _
                     "                INVENTURA_MP.ID_Stav,    " & _
                     "				INVENTURA_MP.ID_Skupina, " & _
                     "               Produkty.Kod_Zbozi as KodProduktu,   " & _
                     "                Skupiny.Kod_Zbozi as KodSkupiny, " & _
                     "               SYSTEM_Kontakty.ID as ID_Dodavatel , " & _
                     "               SYSTEM_Kontakty.JeDodavatel_Zkratka as Dodavatel , " & _
                     "               SKLAD_CIS_Nazvy.Nazev , " & _
                     "               Skupiny.TecDoc_BrandName as Znacka , " & _
                     "              INVENTURA_MP.Cena_MJ,   " & _
                     "                INVENTURA_MP.Cena_Celkem,   " & _
                     "                INVENTURA_MP.Mnozstvi,   " & _
                     "                CASE WHEN isnull(ID_Stav,0) = 0 THEN 'Nezpracováno' WHEN isnull(ID_Stav,0) = 1 THEN 'V pořádku' WHEN isnull(ID_Stav,0) = 3 THEN 'Chyba při zpracování' END as StavZpracovani " & _
                     "FROM           INVENTURA_MP " & _
                     "               LEFT JOIN " & _
                     "               (SELECT * FROM SKLAD_Produkty WHERE ID_Level=2) Produkty  ON Produkty.ID=INVENTURA_MP.ID_Produkt " & _
                     "               LEFT JOIN " & _
                     "               (SELECT * FROM SKLAD_Produkty WHERE ID_Level=1) Skupiny  ON Produkty.ID_Parent=Skupiny.ID " & _
                     "               LEFT JOIN " & _
                     "               SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev " & _
                     "               LEFT JOIN " & _
                     "               SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Produkty.ID_Dodavatel " & _
                     "WHERE          INVENTURA_MP.ID_Inventura=" & iIDInvnetura & " "


            ' The row count comes from wrapping the same query in Count(*), so the progress
            ' maximum matches the rows the loop will read.
            pm.ShowInfo("Příprava položek inventury", "Validace OK", 0, 1)
            sqlCom.CommandText = "SELECT Count(*) FROM (" & SQLstr & ") DTBL "

            Dim GridRowCount As Integer = Val(sqlCom.ExecuteScalar & "")
            Dim I As Integer = 0

            pm.MaxPercentage = GridRowCount

            sqlCom.CommandText = SQLstr

            sqlReader = sqlCom.ExecuteReader()
            While sqlReader.Read()

                ' ShowInfo receives the zero-based index of the row about to be planned.
                pm.ShowInfo("Příprava položek inventury", "", I, 1)
                I += 1

                PreviousQty = Database.cSysnum(sqlReader("Mnozstvi") & "")
                ' A positive difference puts the whole quantity on one receipt line, for the
                ' product that Produkt.GetID returns for this group and the primary supplier. The
                ' card is looked up for that product in this warehouse.
                If PreviousQty > 0.0 Then

                    iPositive = Math.Abs(PreviousQty)

                    iItem = New InventItem
                    iItem.ID = sqlReader("ID")
                    iItem.IDProdukt = Produkty.Produkt.GetID(sqlReader("ID_Skupina"), IDPrimarniDodavatel, True)
                    iItem.IDSkupina = sqlReader("ID_Skupina")
                    iItem.IDDodavatel = Produkty.Produkt.IDDodavatel(iItem.IDProdukt)
                    iItem.IDSkladKarta = Warehouse.SkladoveKarty.Karta.GetID(iItem.IDProdukt, iIDSklad, True)
                    iItem.Qty = Database.cSysnum(sqlReader("Mnozstvi") & "")
                    iItem.Cena = Database.cSysnum(sqlReader("Cena_MJ") & "")

                    ListPrijem.Add(iItem)

                ElseIf PreviousQty < 0.0 Then
                    '--------------------
                    iNegative = Math.Abs(PreviousQty)
                    ' A negative difference draws the shortfall from the group's cards that
                    ' PrehledKaret lists for this warehouse, as card ID to amount. A SortedList
                    ' enumerates its keys in order, so cards are used in ascending ID order.
                    dicStocks = Warehouse.SkladoveKarty.Skupina.PrehledKaret(sqlReader("ID_Skupina"), iIDSklad, False)

                    For Each ID In dicStocks.Keys

                        ' Stops taking from cards once the shortfall is covered.
                        If iNegative <= 0.0 Then Exit For

                        pCurrentNegative = dicStocks(ID)
                        ' The card covers the rest, so one line takes the remaining amount.
                        ' Example: a shortfall of 7 with card 101 holding 3 and card 205 holding
                        ' 10 gives a line of 3 from 101, then a line of 4 from 205.
                        If pCurrentNegative >= iNegative Then

                            iItem = New InventItem
                            ' All lines split from one row share its INVENTURA_MP ID. The row's
                            ' final state is whatever SaveItemStateInfo writes for the last of
                            ' those lines.
                            iItem.ID = sqlReader("ID")
                            iItem.IDProdukt = Warehouse.SkladoveKarty.Karta.IDProdukt(ID)
                            iItem.IDSkupina = Produkty.Produkt.IDSkupina(iItem.IDProdukt)
                            iItem.IDDodavatel = Produkty.Produkt.IDDodavatel(iItem.IDProdukt)
                            iItem.IDSkladKarta = ID
                            iItem.Qty = iNegative
                            iItem.Cena = Database.cSysnum(sqlReader("Cena_MJ") & "")

                            ListVydej.Add(iItem)

                            iNegative = 0.0

                        ElseIf pCurrentNegative > 0.0 And pCurrentNegative < iNegative Then

                            ' The card covers only part of the shortfall, so all of it is taken
                            ' and the rest carried on. Cards with zero or less are skipped. If all
                            ' cards together hold less than the shortfall, the remainder goes on
                            ' no line.
                            iItem = New InventItem
                            iItem.ID = sqlReader("ID")
                            iItem.IDProdukt = Warehouse.SkladoveKarty.Karta.IDProdukt(ID)
                            iItem.IDSkupina = Produkty.Produkt.IDSkupina(iItem.IDProdukt)
                            iItem.IDDodavatel = Produkty.Produkt.IDDodavatel(iItem.IDProdukt)
                            iItem.IDSkladKarta = ID
                            iItem.Qty = pCurrentNegative
                            iItem.Cena = Database.cSysnum(sqlReader("Cena_MJ") & "")

                            ListVydej.Add(iItem)

                            iNegative = iNegative - pCurrentNegative
                        End If
                    Next ID
                    '-------------------------
                End If

            End While

            ' The reader is closed before any document is written.
            sqlReader.Close()

            '--------------------------------------------------------------------
            I = 0
            pm.ShowInfo("Zápis příjmu (zpracování skladových skupin)", "", I, 3)
            I += 1
            ' Receipts come first, then issues. Each helper creates its own document and drives
            ' the progress window through its items.
            Zpracovat2Skupina_Prijem(IDPrimarniDodavatel, ListPrijem)

            '--------------------------------------------------------------------
            I = 0
            pm.ShowInfo("Zápis výdeje (zpracování skladových skupin)", "", I, 4)
            I += 1
            Zpracovat2Skupina_Vydej(IDPrimarniDodavatel, ListVydej)

            ' Flags the stocktake closed and stocked with the current user and server time, the
            ' same as Zpracovani1.
            SQLstr = "UPDATE     INVENTURA SET " & _
                     "       Uzavreno_Datum = GetDate(), " & _
                     "            Uzavreno=1, " & _
                     "			ID_Podepsal=" & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
                     "			Naskladneno_Datum = GetDate(), " & _
                     "            Naskladneno_IDUzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
                     "           Naskladneno=1 WHERE      ID=" & iIDInvnetura

            ' The progress maximum goes back to 100 for the final step.
            pm.MaxPercentage = 100
            pm.ShowInfo("Zápis výdeje dodavatele Název", "", 100, 5)

            sqlCom.CommandText = SQLstr
            sqlCom.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally

            ' sqlReader is still Nothing here when the exit came before the query ran.
            Database.Close(sqlReader, sqlCom)

            pm.HideProgress()
            RaiseEvent OnFinish()
        End Try

    End Sub
    ''' <summary>
    ''' Writes the planned receipt lines into one new receipt for the given supplier. An empty list
    ''' creates no document. A creation result of zero or less posts nothing and leaves the rows
    ''' unprocessed. Each item supplies its own card and price; only the base unit is looked up
    ''' here, from the item's group.
    ''' </summary>
    Private Sub Zpracovat2Skupina_Prijem(ByVal IDDodavatel As Integer, ByVal Items As List(Of InventItem))
        Try
            Dim iName As String
            Dim I As Integer
            Dim IDDoklad As Integer = -1
            Dim IDMJ As Integer

            If Items.Count = 0 Then Exit Sub

            I = 0
            pm.MaxPercentage = Items.Count

            ' iName is used only in the progress text.
            iName = Partneri.Partner.ZkratkaDodavatele(IDDodavatel) & " - " & Partneri.Partner.Nazev(IDDodavatel)

            IDDoklad = Warehouse.Prijemka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDodavatel, -1, Warehouse.Enums.DruhPrijmu.InventurniZapis, Now)

            If IDDoklad > 0 Then

                For Each iItem As InventItem In Items
                    pm.ShowInfo("Zápis položky příjmu dodavatele " & iName, "", I, 3)
                    I += 1

                    IDMJ = Produkty.Skupina.MernaJednotka_Zakladni(iItem.IDSkupina)

                    If Warehouse.Prijemka.CreateItem(IDDoklad, iItem.IDProdukt, iItem.IDSkladKarta, IDMJ, iItem.Qty, "", iItem.Cena, iItem.Cena, 0) > 0 Then
                        SaveItemStateInfo(iItem.ID, IDDoklad, True)
                    Else
                        SaveItemStateInfo(iItem.ID, IDDoklad, False)
                    End If

                Next

                SaveVydejkaPrijemka(IDDoklad)

            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Writes the planned issue lines into one internal issue in warehouse iIDSklad, with the
    ''' supplier as both partners. Each line uses the card chosen when the shortfall was split. An
    ''' empty list or a failed creation writes nothing.
    ''' </summary>
    Private Sub Zpracovat2Skupina_Vydej(ByVal IDDodavatel As Integer, ByVal Items As List(Of InventItem))
        Try
            Dim I As Integer
            Dim IDDoklad As Integer = -1
            Dim IDMJ As Integer

            If Items.Count = 0 Then Exit Sub

            I = 0
            pm.MaxPercentage = Items.Count

            IDDoklad = Warehouse.Vydejka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDodavatel, IDDodavatel, Warehouse.Enums.DruhVydeje.InventureniZapis, iIDSklad, False, -1, New Warehouse.Vydejka.CreateOptions)

            If IDDoklad > 0 Then
                Warehouse.Vydejka.InterniVydejka(IDDoklad) = True
                For Each iItem As InventItem In Items
                    pm.ShowInfo("Zápis položky výdeje", "", I, 4)
                    I += 1
                    IDMJ = Produkty.Skupina.MernaJednotka_Zakladni(iItem.IDSkupina)
                    If Warehouse.Vydejka.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad, iItem.IDProdukt, iItem.IDSkladKarta, IDMJ, iItem.Qty, "", iItem.Cena, iItem.Cena, iItem.Cena, -1, 0, False, -1, True, -1, -1, -1, -1, -1, False, -1, -1, -1, -1, -1, -1) > 0 Then
                        SaveItemStateInfo(iItem.ID, IDDoklad, True)
                    Else
                        SaveItemStateInfo(iItem.ID, IDDoklad, False)
                    End If

                Next
                Warehouse.Vydejka.InterniVydejka(IDDoklad) = True
                SaveVydejkaPrijemka(IDDoklad)
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try


    End Sub

    ''' <summary>
    ''' Records the outcome of one posted line on its INVENTURA_MP row: ID_Stav 1 for success, 3 for
    ''' failure, and the document ID in ID_Prijemka in both cases, so a failed row still opens its
    ''' document. Nacist maps state 3 to iState 1 (warning) and state 1 to 10 (finished). The
    ''' per-supplier queries skip any row whose state is no longer 0.
    ''' </summary>
    Private Sub SaveItemStateInfo(ByVal ID As Integer, ByVal IDSkladDoklad As Integer, ByVal OnStock As Boolean)
        Dim sqlCom As New SqlClient.SqlCommand
        sqlCom.Connection = Database.Connection

        Try
            sqlCom.CommandText = "UPDATE	INVENTURA_MP SET ID_Stav=" & IIf(OnStock = True, 1, 3) & ", ID_Prijemka=" & IDSkladDoklad & " WHERE ID=" & ID
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(sqlCom)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the document ID and the stocktake ID into the INVENTURA_PrijemVydej row whose ID
    ''' Database.NewID returns for that table. The posting routines call it once per created
    ''' document.
    ''' </summary>
    Private Sub SaveVydejkaPrijemka(ByVal IDVydejkaPrijemka As Integer)
        Dim sqlCom As New SqlClient.SqlCommand
        sqlCom.Connection = Database.Connection

        Try
            sqlCom.CommandText = "UPDATE		INVENTURA_PrijemVydej SET		ID_Prijemka=" & IDVydejkaPrijemka & " , 			ID_Inventura=" & iIDInvnetura & " WHERE		ID=" & Database.NewID("INVENTURA_PrijemVydej")
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(sqlCom)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when no unprocessed row is blocked, meaning none has a shortfall larger than
    ''' its linked card's MJ_FIFO and none has a positive difference without a price. Returns False
    ''' if any row is blocked or on an error. Counts are grouped by MoznostZpracovani and only the
    ''' group with value 1 is read, so an empty result also counts as nothing blocked.
    ''' </summary>
    Private Function ValidateDiffStates() As Boolean
        Try

            Dim SQLstr As String
            Dim sqlCom As SqlClient.SqlCommand
            Dim sqlReader As SqlClient.SqlDataReader

            '----------------------------------------------------------
            'OVERENI SYSTEMU
            '----------------------------------------------------------
            SQLstr = "SELECT * FROM (SELECT count(ID) as Pocet, MoznostZpracovani FROM (SELECT " & _
                         "                        INVENTURA_MP.ID, " & _
                         "                INVENTURA_MP.ID_Stav, " & _
                         "                " & _
                         "                  Produkty.Kod_Zbozi as KodProduktu,   " & _
                         "                 Skupiny.Kod_Zbozi as KodSkupiny,   " & _
                         "              " & _
                         "                 SYSTEM_Kontakty.JeDodavatel_Zkratka as Dodavatel ,   " & _
                         "             " & _
                         "                SKLAD_CIS_Nazvy.Nazev ,   " & _
                         "             " & _
                         "                Skupiny.TecDoc_BrandName as Znacka ,  " & _
                         "             " & _
                         "               INVENTURA_MP.Cena_MJ,   " & _
                         "             " & _
                         "                INVENTURA_MP.Cena_Celkem,   " & _
                         "               " & _
                         "                INVENTURA_MP.Mnozstvi,   " & _
                         "             " & _
                         "                SKLAD_Karty.MJ_FIFO as Skladem, " & _
                         "                CASE WHEN isnull(ID_Stav,0) = 0 THEN CASE WHEN INVENTURA_MP.Mnozstvi < 0 AND abs(INVENTURA_MP.Mnozstvi) > SKLAD_Karty.MJ_FIFO THEN 1 ELSE CASE WHEN INVENTURA_MP.Mnozstvi > 0 and isnull(INVENTURA_MP.Cena_MJ,0.0)=0.0 THEN 1 ELSE 0 END END ELSE 0 END as MoznostZpracovani, " & _
                         "                CASE WHEN isnull(ID_Stav,0) = 0 THEN 'Nezpracováno' WHEN isnull(ID_Stav,0) = 1 THEN 'V pořádku' WHEN isnull(ID_Stav,0) = 3 THEN 'Chyba při zpracování' END as StavZpracovani " & _
                         "FROM       INVENTURA_MP  " & _
                         "              " & _
                         "                LEFT JOIN  " & _
                         "                (SELECT * FROM SKLAD_Produkty WHERE ID_Level=2) Produkty  ON Produkty.ID=INVENTURA_MP.ID_Produkt  " & _
                         "              " & _
                         "                LEFT JOIN  " & _
                         "                (SELECT * FROM SKLAD_Produkty WHERE ID_Level=1) Skupiny  ON Produkty.ID_Parent=Skupiny.ID  " & _
                         "              " & _
                         "                LEFT JOIN  " & _
                         "                SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev  " & _
                         "              " & _
                         "                LEFT JOIN  " & _
                         "                SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Produkty.ID_Dodavatel  " & _
                         "                LEFT JOIN  " & _
                         "                SKLAD_Karty ON SKLAD_Karty.ID = INVENTURA_MP.ID_SkladKarta " & _
                         "WHERE          INVENTURA_MP.ID_Inventura=" & iIDInvnetura & " ) DTBL group by MoznostZpracovani ) DTBL WHERE MoznostZpracovani=1 "

            ' The stock test compares with the card linked through ID_SkladKarta, without isnull.
            ' With no linked card the comparison with NULL is not true, so only the price test can
            ' block the row. Example: Mnozstvi -5 with MJ_FIFO 3 blocks, but the same row without
            ' a card does not. Rows already processed never block.
            sqlCom = New SqlClient.SqlCommand(SQLstr, Database.Connection)
            sqlReader = sqlCom.ExecuteReader()

            If sqlReader.Read Then
                If Val(sqlReader("Pocet") & "") > 0 Then
                    ValidateDiffStates = False
                Else
                    ValidateDiffStates = True
                End If
            Else
                ValidateDiffStates = True
            End If


            Database.Close(sqlReader, sqlCom)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            ValidateDiffStates = False
        End Try
    End Function
    ''' <summary>
    ''' Prints the closing report for this stocktake, passing its ID as text. Set_Tlacitka enables
    ''' the button only when the stocktake is closed.
    ''' </summary>
    Private Sub btnTiskZaverky_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTiskZaverky.Click

        Core.Printing.UI.PrintDialogModal(1002, CStr(iIDInvnetura), "Inventura", ParentForm, -1)

    End Sub
    ''' <summary>
    ''' Keeps the toolbar and button states current whenever the grid's selection changes.
    ''' </summary>
    Private Sub grdRozdily_OnSelectionChange() Handles grdRozdily.OnSelectionChange
        Set_Tlacitka()
    End Sub
End Class
