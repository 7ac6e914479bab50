' Shows and maintains the line items of one supplier order in a grid, with toolbar tools and side
' buttons to add, edit, delete, re-date, export, import and move items into a new order. The host
' must call the public Nacist overload first. It stores the order, supplier, currencies, rate and
' inter-warehouse flag in fields that every later command reads, then builds a SQL query filtered
' by the order ID and hands it to the grid. Grid events style the columns when the layout
' initializes and pick status icons for each row. Selection, key and load-end events re-run
' Set_Tlacitka so only commands valid for the current selection are enabled. Add, Edit and Delete
' open dialogs or call the order-item API, refresh rows, and raise OnEdit with the grid's row
' count.
Imports Core.NETCore
Imports Core.Shared
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Core.NETCore.Users

Public Class Synaptic_Objednavky_Vydane_Polozky
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised at the end of Add, Edit and Delete with Grd.Rows.Count. It is raised even when a
    ''' dialog was cancelled or an exception was caught, but not when a permission check, guard or
    ''' declined confirmation exits early.
    ''' </summary>
    Public Event OnEdit(ByVal ItemsCount As Integer)

    ''' <summary>
    ''' Holds -1 until the public Nacist sets it. It filters the query, and Add, Import, the
    ''' exporters and MoveToNewOrder use it to address the order.
    ''' </summary>
    Private iIDObjednavka As Integer = -1
    ''' <summary>
    ''' Supplier of the order. Add refuses to run while it is below 1, Edit does the same for
    ''' non-inter-warehouse orders, and Import only requires it above -1. The product and stock card
    ''' buttons use it to find the supplier's product.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    ''' <summary>
    ''' iIDMena, iIDMenaCizi and iKurz are only passed unchanged to the Polozka_Zbozi and
    ''' Polozka_Jine dialogs. iKurz stays 1.0 if Nacist is never called.
    ''' </summary>
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    Private iKurz As Double = 1.0
    ''' <summary>
    ''' When True the order is treated as inter-warehouse: Add refuses manual items, Edit skips the
    ''' supplier check, and Set_Tlacitka disables the product-specific commands.
    ''' </summary>
    Private iMeziskladova As Boolean = False
    Private iIDSkladZdroj As Integer = -1

    ''' <summary>
    ''' Registers the caption bar's search fields. Their column names match aliases exposed by the
    ''' DTBL query in Nacist, which is passed through SQL_GetTextQry before loading.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny (kat. číslo)", "Kod_Zbozi")
        IxlezaCaptionSublist1.AddSearchColumn("Objednací číslo", "Cizi_Kod")
        IxlezaCaptionSublist1.AddSearchColumn("Objednací název", "Cizi_Nazev")
    End Sub

    ''' <summary>
    ''' Entry point for the host: stores the context used by all later commands, then reloads. Call
    ''' it before any toolbar command, because until then the fields hold their -1 defaults.
    ''' </summary>
    Public Sub Nacist(ByVal IDObjednavka As Integer, ByVal IDDodavatel As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double, ByVal Meziskladova As Boolean, ByVal IDSkladZdroj As Integer)
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iKurz = Kurz
        iIDObjednavka = IDObjednavka
        iIDDodavatel = IDDodavatel
        iIDSkladZdroj = IDSkladZdroj
        iMeziskladova = Meziskladova
        Nacist()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole item query and reloads the grid. It is also used after Delete, Import,
    ''' MoveToNewOrder, a search and the Aktualizovat tool, where rows may have been added or
    ''' removed.
    ''' </summary>
    Private Sub Nacist()
        ' QtyFinishedState compares delivered QTY_Finished with the total Mnozstvi +
        ' Mnozstvi_Zakaznici - Mnozstvi_Odecet, reading each NULL as 0. With a total of 10 + 2 - 1
        ' = 11, delivered 5 gives 2, delivered 0 or NULL gives 0, and delivered 11 or more gives
        ' 1. A negative delivered value also falls through to 1. Grd_InitializeRow turns these
        ' three codes into icons.
        Dim sSql As String
        ' EDIStateInfo maps four known EDISupplierState codes to fixed labels and anything else,
        ' NULL included, to a fallback label. PolozkaObj shows the trimmed Polozka_Text when the
        ' item type equals io_Jina, and otherwise the group code plus name. A NULL ID_TypPolozky
        ' is read as 1, the value of io_Zbozi, both here and in the ID_Typ column that Edit reads.
        Try
            ' The item query sits inside the derived table DTBL so the outer SELECT * exposes
            ' computed aliases as plain columns for the search filter. LEFT joins to the product,
            ' its stock card, the product's parent row (aliased Skupiny) and that row's name keep
            ' items that have no product or card, with NULL in those columns. The empty
            ' EDILockedIco and QTYFinishedIco columns exist only to carry row icons.
            sSql = "SELECT * from " & _
                   "(SELECT" & _
                   "			OBJEDNAVKY_Polozky.ID,  " & _
                   "							OBJEDNAVKY_Polozky.ID_Objednavka,  " & _
                   "							OBJEDNAVKY_Polozky.ID_Produkt, " & _
                   "							OBJEDNAVKY_Polozky.ID_SkladKarta,  " & _
                   "							isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) as ID_Typ, " & _
                   "							EDILocked, " & _
                   "				 CASE WHEN isnull(OBJEDNAVKY_Polozky.QTY_Finished,0.0) > 0.0 AND isnull(OBJEDNAVKY_Polozky.QTY_Finished,0) < isnull(OBJEDNAVKY_Polozky.Mnozstvi,0) + isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici,0) - isnull(OBJEDNAVKY_Polozky.Mnozstvi_Odecet,0) THEN 2 WHEN isnull(OBJEDNAVKY_Polozky.QTY_Finished,0) = 0 THEN 0 ELSE 1 END as QtyFinishedState, " & _
                   "					'' as EDILockedIco , " & _
                   "					'' as QTYFinishedIco , " & _
                   "					CASE " & _
                   "					WHEN		EDISupplierState=" & 1 & " THEN 'Přijato' " & _
                   "					WHEN		EDISupplierState=" & 2 & " THEN 'Objednáno u dodavatele' " & _
                   "					WHEN		EDISupplierState=" & 20 & " THEN 'Vyřízeno' " & _
                   "					WHEN		EDISupplierState=" & 5 & " THEN 'Zrušeno' " & _
                   "					ELSE		'Není informace' " & _
                   "					END as		EDIStateInfo ," & _
                   "                Skupiny.Kod_Zbozi, " & _
                   "                Skupiny.TecDoc_BrandName as Znacka," & _
                   "                isnull(SKLAD_CIS_Nazvy.Nazev,'') + isnull(Skupiny.Nazev_2,'') as Nazev, " & _
                   "                OBJEDNAVKY_Polozky.Cizi_Kod, " & _
                   "                OBJEDNAVKY_Polozky.Cizi_Nazev , " & _
                   "                OBJEDNAVKY_Polozky.Cizi_Znacka , " & _
                   "                OBJEDNAVKY_Polozky.Cizi_Prefix , " & _
                   "                OBJEDNAVKY_Polozky.Mnozstvi, " & _
                   "                isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici,0) as MnozstviDodavatele ," & _
                   "                isnull(OBJEDNAVKY_Polozky.Mnozstvi_Odecet,0) as Mnozstvi_Odecet , " & _
                   "                isnull(OBJEDNAVKY_Polozky.Mnozstvi,0) + isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici,0) - isnull(OBJEDNAVKY_Polozky.Mnozstvi_Odecet,0) as MnozstviCelkem ," & _
                   "                SKLAD_Karty.Minimum_MJ, " & _
                   "                SKLAD_Karty.Maximum_MJ," & _
                   "                SKLAD_Karty.MJ_FIFO AS Zustatek, " & _
                   "                OBJEDNAVKY_Polozky.Cena_MJ_PoSleve, " & _
                   "                OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve," & _
                   "                CASE WHEN  isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) =" & io_TypPolozky.io_Jina & " THEN ltrim(ISNULL(OBJEDNAVKY_Polozky.Polozka_Text, '')) ELSE ltrim(ISNULL(Skupiny.Kod_Zbozi, '')) + ' ' + ltrim(ISNULL(SKLAD_CIS_Nazvy.Nazev, '')) END as  PolozkaObj, " & _
                   "                OBJEDNAVKY_Polozky.Termin, " & _
                   "				  isnull(OBJEDNAVKY_Polozky.QTY_Finished,0) as QTY_Finished" & _
                   " FROM      OBJEDNAVKY_Polozky with (nolock) " & _
                   "               LEFT OUTER JOIN " & _
                   "               SKLAD_Produkty with (nolock) ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & _
                   "               LEFT OUTER JOIN " & _
                   "               SKLAD_Karty with (nolock) ON OBJEDNAVKY_Polozky.ID_SkladKarta = SKLAD_Karty.ID " & _
                   "               LEFT OUTER JOIN " & _
                   "               (SELECT ID,Kod_Zbozi, ID_Nazev, Nazev_2,TecDoc_BrandName  FROM SKLAD_Produkty with (nolock)) Skupiny ON SKLAD_Produkty.ID_Parent = Skupiny.ID " & _
                   "               LEFT JOIN " & _
                   "               SKLAD_CIS_Nazvy with (nolock) ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID WHERE          ID_Objednavka=" & iIDObjednavka & _
                   "                ) DTBL  "


            ' Lets the caption bar's search helper adjust the query from its current search input
            ' before the grid loads it.
            sSql = IxlezaCaptionSublist1.SQL_GetTextQry(sSql)
            Grd.LoadData(sSql, True)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Sets the grid's fixed look whenever the layout initializes: row selection with extended
    ''' multi-select, row filtering, two-line headers and columns fitted to the width. Column names
    ''' must match aliases of the query in Nacist. A missing name makes Columns(...) throw, the
    ''' Catch routes it to the error handler, and the rest of the setup is skipped.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' Clicking a cell selects the whole row, so Grd.Selected.Rows is what the commands and
            ' Set_Tlacitka act on.
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.SelectTypeRow = SelectType.Extended
            e.Layout.Bands(0).Override.AllowRowFiltering = DefaultableBoolean.True
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            With e.Layout.Bands(0)
                .Columns("Polozkaobj").Header.VisiblePosition = 1
                ' Columns 0 to 5 are hidden by position, which matches ID through EDILocked in the
                ' SELECT list. Inserting a column before EDILocked in the query would hide a
                ' different column.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True
                .Columns(4).Hidden = True
                .Columns(5).Hidden = True
                .Columns("Cizi_Nazev").Hidden = True
                .Columns("QtyFinishedState").Hidden = True
                .Columns("MnozstviDodavatele").Hidden = True
                .Columns("Mnozstvi_Odecet").Hidden = True
                .Columns("MnozstviCelkem").Hidden = False
                .Columns("Minimum_MJ").Hidden = True
                .Columns("Maximum_MJ").Hidden = True
                .Columns("Zustatek").Hidden = True
                .Columns("Termin").Hidden = True

                ' Icon-only column for the EDI lock: fixed 40-pixel width, no filtering or sort
                ' indicator, placed first. Its image is assigned per row in Grd_InitializeRow.
                With .Columns("EDILockedIco")
                    .LockedWidth = True
                    .Width = 40
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.ImageVAlign = VAlign.Middle
                    .Header.VisiblePosition = 0
                    .Header.Caption = "EDI"
                    .AllowRowFiltering = DefaultableBoolean.False
                    .SortIndicator = SortIndicator.None
                End With

                ' Delivery-state icon column, second from the left. Its header shows the same
                ' image that Grd_InitializeRow uses for fully delivered rows.
                With .Columns("QTYFinishedIco")
                    .LockedWidth = True
                    .Width = 40
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.ImageVAlign = VAlign.Middle
                    .Header.VisiblePosition = 1
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.ok_16_2
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .AllowRowFiltering = DefaultableBoolean.False
                    .SortIndicator = SortIndicator.None
                End With

                ' Text status from EDIStateInfo, fixed at 80 pixels in dim grey, third from the
                ' left.
                With .Columns("EDIStateInfo")
                    .LockedWidth = True
                    .Width = 80
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.ImageVAlign = VAlign.Middle
                    .Header.VisiblePosition = 2
                    .Header.Caption = "EDI - stav"
                    .CellAppearance.ForeColor = Color.DimGray
                End With

                ' Group code and name are hidden because PolozkaObj already combines them. The
                ' captions and widths set below still apply if the columns are made visible.
                .Columns("Kod_Zbozi").Hidden = True
                .Columns("Nazev").Hidden = True

                ' Each caption joins two localized strings with vbCrLf to fill the two header
                ' lines set by ColHeaderLines.
                .Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(143) & vbCrLf & Translator.LocalizedString(144)
                .Columns("Nazev").Header.Caption = Translator.LocalizedString(145)

                .Columns("Cizi_Kod").Header.Caption = "Objednací číslo" & vbCrLf & "(u dodavatele)"
                .Columns("Cizi_Nazev").Header.Caption = "Název" & vbCrLf & "(u dodavatele)"
                .Columns("Cizi_Znacka").Header.Caption = "Výrobce" & vbCrLf & "(u dodavatele)"
                .Columns("Cizi_Prefix").Header.Caption = "Prefix" & vbCrLf & "(u dodavatele)"

                .Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(150) & vbCrLf & Translator.LocalizedString(151)
                .Columns("MnozstviDodavatele").Header.Caption = Translator.LocalizedString(152) & vbCrLf & Translator.LocalizedString(153)
                .Columns("Mnozstvi_Odecet").Header.Caption = Translator.LocalizedString(154) & vbCrLf & Translator.LocalizedString(155)
                .Columns("MnozstviCelkem").Header.Caption = Translator.LocalizedString(156) & vbCrLf & Translator.LocalizedString(157)
                .Columns("Minimum_MJ").Header.Caption = Translator.LocalizedString(158) & vbCrLf & Translator.LocalizedString(159)
                .Columns("Maximum_MJ").Header.Caption = Translator.LocalizedString(160) & vbCrLf & Translator.LocalizedString(161)
                .Columns("Zustatek").Header.Caption = Translator.LocalizedString(162)
                .Columns("Cena_MJ_PoSleve").Header.Caption = Translator.LocalizedString(163) & vbCrLf & Translator.LocalizedString(164)
                .Columns("Cena_Celkem_PoSleve").Header.Caption = Translator.LocalizedString(165) & vbCrLf & Translator.LocalizedString(166)
                .Columns("PolozkaObj").Header.Caption = Translator.LocalizedString(167) & vbCrLf & Translator.LocalizedString(168)
                .Columns("Znacka").Header.Caption = Translator.LocalizedString(169)
                .Columns("Termin").Header.Caption = "Termín" & vbCrLf & "dodání"
                .Columns("QTY_Finished").Header.Caption = "Dodané" & vbCrLf & "MJ"

                .Columns("PolozkaObj").Width = 250
                .Columns("Kod_Zbozi").Width = 100
                .Columns("Nazev").Width = 200
                .Columns("Cizi_Kod").Width = 120
                .Columns("Cizi_Nazev").Width = 200
                .Columns("Mnozstvi").Width = 60
                .Columns("MnozstviDodavatele").Width = 60
                .Columns("Mnozstvi_Odecet").Width = 60
                .Columns("MnozstviCelkem").Width = 60
                .Columns("Cena_MJ_PoSleve").Width = 90
                .Columns("Cena_Celkem_PoSleve").Width = 90
                .Columns("QTY_Finished").Width = 60

                .Columns("Mnozstvi").CellAppearance.TextHAlign = HAlign.Right
                .Columns("MnozstviDodavatele").CellAppearance.TextHAlign = HAlign.Right
                .Columns("MnozstviCelkem").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Mnozstvi_Odecet").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Minimum_MJ").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Maximum_MJ").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Zustatek").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = HAlign.Right
                .Columns("QTY_Finished").CellAppearance.TextHAlign = HAlign.Right

                ' Quantities show two decimals. Prices show four decimals, with literal spaces
                ' between digit groups in the pattern.
                .Columns("Mnozstvi").Format = "#0.00"
                .Columns("MnozstviDodavatele").Format = "#0.00"
                .Columns("MnozstviCelkem").Format = "#0.00"
                .Columns("Minimum_MJ").Format = "#0.00"
                .Columns("Maximum_MJ").Format = "#0.00"
                .Columns("Mnozstvi_Odecet").Format = "#0.00"
                .Columns("Zustatek").Format = "#0.00"
                .Columns("Cena_MJ_PoSleve").Format = "# ### ##0.0000"
                .Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.0000"
                .Columns("Termin").Format = "dd.MM.yyyy"
                .Columns("Termin").CellAppearance.TextHAlign = HAlign.Center
                .Columns("QTY_Finished").Format = "#0.00"

                ' The overall quantity column is highlighted. It and the total price column
                ' receive footer sums below.
                .Columns("MnozstviCelkem").CellAppearance.BackColor = Color.Gold
                .Columns("MnozstviCelkem").CellAppearance.FontData.Bold = DefaultableBoolean.True

            End With
            ' Footer sums: total price formatted as currency and total quantity as a number.
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem_PoSleve", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "MnozstviCelkem", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)

            ' Runs after all the defaults above, so whatever layout it applies under this key
            ' takes effect on top of them.
            IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "POLOZKY_OBJEDNAVKY_U_DODAVATELE_654_545-45646")

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row as it is bound. Shared named appearances are created on first use, guarded
    ''' by Exists so the collection never gets a duplicate key, and then assigned to the icon cells.
    ''' A failure for a row is swallowed by the empty Catch.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Not Grd.DisplayLayout.Appearances.Exists("EDILocked") Then
                With Grd.DisplayLayout.Appearances.Add("EDILocked")
                    .Image = My.Resources.lock_24
                End With
            End If

            ' Val(... & "") turns NULL or empty into 0, so only an EDILocked of exactly 1 shows
            ' the lock. Any other value leaves the cell's appearance unchanged.
            If Val(e.Row.Cells("EDILocked").Value & "") = 1 Then
                e.Row.Cells("EDILockedIco").Appearance = Grd.DisplayLayout.Appearances("EDILocked")
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("QTYStateNone") Then
                With Grd.DisplayLayout.Appearances.Add("QTYStateNone")
                    .Image = My.Resources.help_context_16_B
                End With
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("QTYStatePartial") Then
                With Grd.DisplayLayout.Appearances.Add("QTYStatePartial")
                    .Image = My.Resources.process_green_16
                End With
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("QTYStateFull") Then
                With Grd.DisplayLayout.Appearances.Add("QTYStateFull")
                    .Image = My.Resources.ok_16_2
                End With
            End If

            ' Codes from QtyFinishedState: 0 gets QTYStateNone, 1 gets QTYStateFull and 2 gets
            ' QTYStatePartial. Any other value assigns nothing.
            If Val(e.Row.Cells("QtyFinishedState").Value & "") = 0 Then
                e.Row.Cells("QTYFinishedIco").Appearance = Grd.DisplayLayout.Appearances("QTYStateNone")
            ElseIf Val(e.Row.Cells("QtyFinishedState").Value & "") = 1 Then
                e.Row.Cells("QTYFinishedIco").Appearance = Grd.DisplayLayout.Appearances("QTYStateFull")

            ElseIf Val(e.Row.Cells("QtyFinishedState").Value & "") = 2 Then
                e.Row.Cells("QTYFinishedIco").Appearance = Grd.DisplayLayout.Appearances("QTYStatePartial")

            End If

        Catch
        End Try
    End Sub

    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp

    End Sub

    ''' <summary>
    ''' Selection changes made with the keyboard also refresh command availability.
    ''' </summary>
    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Enables toolbar tools and side buttons from the current selection and the inter-warehouse
    ''' flag. With nothing selected, every selection-based command is turned off.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try
            If Grd.Selected.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenSK").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("ToBasket").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("SetDeliveryTerm").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("MoveToNewOrder").SharedProps.Enabled = False
                btnKartaProduktu.Enabled = False
                btnKartaSkupiny.Enabled = False
                btnKartaSkladova.Enabled = False
                btnKosik.Enabled = False
                btnSkladovaSkupina.Enabled = False

            Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                ' For normal orders the card tools depend on the first selected row only. In a
                ' multi-row selection whose first row has ID_SkladKarta 0 or NULL, OpenSK is
                ' disabled even if later rows have a card.
                If iMeziskladova = False Then
                    If Val(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & "") > 0 Then
                        UltraToolbarsManager1.Tools("OpenSK").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("OpenSK").SharedProps.Enabled = False
                    End If
                    If Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0 Then
                        UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = False
                    End If

                    UltraToolbarsManager1.Tools("ToBasket").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("SetDeliveryTerm").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("MoveToNewOrder").SharedProps.Enabled = True

                    btnKartaProduktu.Enabled = True
                    btnKartaSkupiny.Enabled = True
                    btnKartaSkladova.Enabled = True
                    btnKosik.Enabled = True
                    btnSkladovaSkupina.Enabled = True
                Else
                    ' Inter-warehouse orders disable the product and stock card commands but keep
                    ' the group buttons. ToBasket is not set in this branch, so it keeps whatever
                    ' state the previous call left.
                    UltraToolbarsManager1.Tools("OpenSK").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("SetDeliveryTerm").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("MoveToNewOrder").SharedProps.Enabled = True

                    btnKartaProduktu.Enabled = False
                    btnKartaSkupiny.Enabled = True
                    btnKartaSkladova.Enabled = False
                    btnKosik.Enabled = False
                    btnSkladovaSkupina.Enabled = True

                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Item kinds stored in ID_TypPolozky. The query treats NULL as io_Zbozi, and Edit chooses its
    ''' dialog by comparing against io_Jina.
    ''' </summary>
    Public Enum io_TypPolozky As Integer
        io_Zbozi = 1
        io_Jina = 2
    End Enum

    ''' <summary>
    ''' Creates one new item through a modal dialog after a permission check and guards. With no
    ''' argument it opens the Polozka_Zbozi dialog.
    ''' </summary>
    Public Sub Add(Optional ByVal TypPolozky As io_TypPolozky = io_TypPolozky.io_Zbozi)
        If Not AccessRightManager.OveritOpravneni(386) Then Exit Sub
        ' Refuses to add when the order's supplier lookup returns -1.
        If Core.NETCore.Objednavky.Dodavatele.Objednavka.IDDodavatel(iIDObjednavka) = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Objednávka byla odeslána pomocí EDI. Objednávku nelze měnit.", MsgBoxStyle.Information, , "")
            Exit Sub
        End If

        ' Inter-warehouse orders never accept manual items. Other orders need a supplier ID of at
        ' least 1.
        If iMeziskladova = False Then
            If iIDDodavatel < 1 Then
                Ixleza.Controls.UI.MsgboxTranslated("Není určen dodavatel.", MsgBoxStyle.Information, , "")
                Exit Sub
            End If
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Do meziskladové objednávky nelze ručně přidávat položky.", MsgBoxStyle.Information, , "")
            Exit Sub
        End If

        Select Case TypPolozky
            Case io_TypPolozky.io_Zbozi
                ' The new row ID is reserved before the dialog opens and passed with True as the
                ' new-item flag. This lets RefreshRows fetch exactly that row afterwards.
                Dim NewID As Integer = Core.NETCore.Database.NewID("OBJEDNAVKY_Polozky")
                Dim DlgForm As New Polozka_Zbozi(NewID, iIDObjednavka, iIDDodavatel, True, iIDMena, iIDMenaCizi, iKurz, -1)
                Dim DlgResult As DialogResult = System.Windows.Forms.DialogResult.None
                DlgResult = DlgForm.ShowDialog
                If DlgResult = System.Windows.Forms.DialogResult.OK Then
                    Grd.RefreshRows(NewID)
                End If
                ' Retry refreshes the saved row and calls Add again for another item of the same
                ' kind. Each nested call raises OnEdit on its way out, so n Retry results followed
                ' by OK or Cancel raise OnEdit n + 1 times.
                If DlgResult = System.Windows.Forms.DialogResult.Retry Then
                    Grd.RefreshRows(NewID)
                    Add(TypPolozky)
                End If
                ' Disposal happens only after any nested Add returns, so each dialog in a Retry
                ' chain stays alive until the chain unwinds.
                If DlgForm Is Nothing = False Then
                    DlgForm.Dispose()
                    DlgForm = Nothing
                End If

            ' Same flow for free-text items through Polozka_Jine, whose constructor takes no
            ' trailing -1 argument.
            Case io_TypPolozky.io_Jina
                Dim NewID As Integer = Core.NETCore.Database.NewID("OBJEDNAVKY_Polozky")
                Dim DlgForm As New Polozka_Jine(NewID, iIDObjednavka, iIDDodavatel, True, iIDMena, iIDMenaCizi, iKurz)
                Dim DlgResult As DialogResult = System.Windows.Forms.DialogResult.None
                DlgResult = DlgForm.ShowDialog
                If DlgResult = System.Windows.Forms.DialogResult.OK Then
                    Grd.RefreshRows(NewID)
                End If
                If DlgResult = System.Windows.Forms.DialogResult.Retry Then
                    Grd.RefreshRows(NewID)
                    Add(TypPolozky)
                End If
                If DlgForm Is Nothing = False Then
                    DlgForm.Dispose()
                    DlgForm = Nothing
                End If
        End Select
        RaiseEvent OnEdit(Grd.Rows.Count)
    End Sub

    ''' <summary>
    ''' Opens the dialog matching the first selected row's ID_Typ for the selected ID, with False as
    ''' the new-item flag. On OK it refreshes only the selected rows.
    ''' </summary>
    Private Sub Edit()
        ' The supplier check applies only to non-inter-warehouse orders.
        If iIDDodavatel < 1 And Not iMeziskladova Then
            Ixleza.Controls.UI.MsgboxTranslated("Není určen dodavatel.", MsgBoxStyle.Information, , "")
            Exit Sub
        End If

        Try
            If Grd.Selected.Rows(0).Cells("ID_Typ").Value = io_TypPolozky.io_Jina Then
                Dim ItemEditForm As New Polozka_Jine(Grd.SelectedID, iIDObjednavka, iIDDodavatel, False, iIDMena, iIDMenaCizi, iKurz)
                If ItemEditForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Grd.RefreshRowsSelected()
                End If
                If ItemEditForm Is Nothing = False Then
                    ItemEditForm.Dispose()
                    ItemEditForm = Nothing
                End If
            Else
                Dim ItemEditForm As New Polozka_Zbozi(Grd.SelectedID, iIDObjednavka, iIDDodavatel, False, iIDMena, iIDMenaCizi, iKurz, -1)
                If ItemEditForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Grd.RefreshRowsSelected()
                End If
                If ItemEditForm Is Nothing = False Then
                    ItemEditForm.Dispose()
                    ItemEditForm = Nothing
                End If
            End If
        Catch ex As Exception
            ' Any error, including having no selected row, is shown as a message rather than sent
            ' to the error handler, and OnEdit is still raised afterwards.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try
        RaiseEvent OnEdit(Grd.Rows.Count)
    End Sub

    ''' <summary>
    ''' Deletes the selected items after a permission check and a confirmation. Each ID is checked
    ''' separately: only items in NotWorking state are deleted. Every other item shows a message and
    ''' the loop continues.
    ''' </summary>
    Private Sub Delete()
        If Not AccessRightManager.OveritOpravneni(386) Then Exit Sub

        Try
            If Grd.Selected.Rows(0).Band.Index = 0 Or Not Grd.Selected.Rows(0).IsDataRow Then
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané položky objednávky?", MsgBoxStyle.YesNo, , "") <> MsgBoxResult.Yes Then Exit Sub

                For Each iIDPolozka As Integer In Grd.SelectedIDs
                    If Core.NETCore.Objednavky.Dodavatele.Polozka.ItemState(iIDPolozka) = Core.NETCore.Objednavky.Dodavatele.Enums.OrderItemState.NotWorking Then
                        Core.NETCore.Objednavky.Dodavatele.Polozka.Delete(iIDPolozka)
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Položka je již částečně nebo úplně zpracovaná. Takovou položku nelze přesunout do jiné objednávky.", MsgBoxStyle.Information, , "")
                    End If
                Next

                ' Reloads the whole list so that deleted rows disappear from the grid.
                Nacist()
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Tyto položky nelze odstranit.", MsgBoxStyle.Information, , "")
            End If
        Catch ex As Exception
            ' Having no selection makes Selected.Rows(0) throw, which lands here and is reported
            ' as a message.
            Ixleza.Controls.UI.MsgboxTranslated("Chyba při odstaňování položek : " & Err.Description, MsgBoxStyle.Exclamation)
        End Try
        RaiseEvent OnEdit(Grd.Rows.Count)
    End Sub

    ''' <summary>
    ''' Dispatches toolbar tools by key, and an unknown key does nothing. Exit Sub inside a case
    ''' leaves the whole handler, which is how the permission and state checks abort.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key

                Case "Edit"
                    Edit()

                Case "Delete"
                    Delete()

                Case "Aktualizovat"
                    Nacist()

                Case "Export"
                    ' Grid export needs its own permission. The format-specific exporters below
                    ' act on the whole order by ID, not on the selection.
                    If Not AccessRightManager.OveritOpravneni(479) Then Exit Sub
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

                Case "Add_Zbozi"
                    Add(io_TypPolozky.io_Zbozi)

                Case "Add_Jina"
                    Add(io_TypPolozky.io_Jina)

                Case "OpenSK"
                    ' OpenSK and OpenPK use the first selected row. Set_Tlacitka enables them only
                    ' when that row has a positive ID.
                    Warehouse.SkladoveKarty.Karta.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value)

                Case "OpenPK"
                    Produkty.Skupina.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)

                Case "Export_Teccom_3"
                    Core.NETCore.Objednavky.Dodavatele.Exporter.Export_Teccom_3(iIDObjednavka)

                Case "Export_Integra"
                    Core.NETCore.Objednavky.Dodavatele.Exporter.Export_Integra(iIDObjednavka)

                Case "Export_Motoprofil"
                    Core.NETCore.Objednavky.Dodavatele.Exporter.Export_Motoprofil(iIDObjednavka)

                Case "Export_Gallenex"
                    Core.NETCore.Objednavky.Dodavatele.Exporter.Export_GALLENEX(iIDObjednavka)

                Case "Export_Hart"
                    Core.NETCore.Objednavky.Dodavatele.Exporter.Export_Hart(iIDObjednavka)

                Case "Export_Ixleza"
                    Core.NETCore.Objednavky.Dodavatele.Exporter.Export_Ixleza(iIDObjednavka)

                Case "Import"
                    ' Refuses sent orders. Otherwise the import dialog opens for the supplier and
                    ' order, and the list reloads after it closes whatever its result.
                    If Core.NETCore.Objednavky.Dodavatele.Objednavka.Odeslano(iIDObjednavka) Then
                        Ixleza.Controls.UI.MsgboxTranslated("Objednávka je odeslaná a nelze do ní již importovat položky.", MsgBoxStyle.Information, , "")
                        Exit Sub
                    End If

                    ' Here only a supplier ID of -1 or lower is rejected.
                    If iIDDodavatel > -1 Then
                        Dim Iform As New Import(iIDDodavatel, iIDObjednavka)
                        Iform.ShowDialog()
                        Nacist()
                        If Not Iform Is Nothing Then
                            Iform.Dispose()
                            Iform = Nothing
                        End If

                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Nemáte vybraného dodavatele!")
                    End If

                Case "ToBasket"
                    ' Adds the first selected row's product through the shared manager interface.
                    ' btnKosik does the same through Grd.SelectedID.
                    Manager.Manager.GetInterface.AddItemByProduct(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)

                Case "SetDeliveryTerm"
                    ' Writes the date picked in frmSetTerminDodani to every selected row's item,
                    ' then refreshes only those rows. Cancel changes nothing.
                    Dim F As New frmSetTerminDodani
                    If F.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        For Each Row As UltraGridRow In Grd.Selected.Rows
                            Core.NETCore.Objednavky.Dodavatele.Polozka.TerminDodani(Row.Cells("ID").Value) = F.DT_Termin.Value
                        Next
                        Grd.RefreshRowsSelected()
                    End If
                    If Not F Is Nothing Then
                        F.Dispose()
                        F = Nothing
                    End If

                Case "MoveToNewOrder"
                    ' Refused for sent orders. Both No and Cancel in the confirmation end the
                    ' command.
                    If Core.NETCore.Objednavky.Dodavatele.Objednavka.Odeslano(iIDObjednavka) Then
                        Ixleza.Controls.UI.MsgboxTranslated("Objednávka je odeslaná a nelze přesouvat její položky.", MsgBoxStyle.Information, , "")
                        Exit Sub
                    End If

                    If Ixleza.Controls.UI.MsgboxTranslated("Přesunout označené položky do objednávky jiného dodavatele?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then
                        Exit Sub
                    End If

                    ' A partner ID of 0 or less from the picker means nothing was chosen. The new
                    ' order takes the partner's currency and that currency's buy rate.
                    Dim IDPartner As Integer = Core.NETCore.Partneri.Partner.GetNew.List()
                    If IDPartner > 0 Then
                        Dim IDMena As Integer = Core.NETCore.Partneri.Partner.IDCurrency(IDPartner)
                        ' The target order is created before any item is checked, so it has to be
                        ' removed again if no item qualifies.
                        Dim IDOrder As Integer = Core.NETCore.Objednavky.Dodavatele.Objednavka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDPartner, IDMena, Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Buy, IDMena, -1).exRateBuy, "")

                        Dim ZmenenoPoloziek As Integer = 0
                        For Each Row As UltraGridRow In Grd.Selected.Rows
                            ' Only items in NotWorking state are moved, by setting their order ID.
                            ' Each other item shows a message and stays in this order.
                            If Core.NETCore.Objednavky.Dodavatele.Polozka.ItemState(Row.Cells("ID").Value) <> Core.NETCore.Objednavky.Dodavatele.Enums.OrderItemState.NotWorking Then
                                Ixleza.Controls.UI.MsgboxTranslated("Položka je již částečně nebo úplně zpracovaná. Takovou položku nelze přesunout do jiné objednávky.", MsgBoxStyle.Information, , "")
                            Else
                                Core.NETCore.Objednavky.Dodavatele.Polozka.IDObjednavka(Row.Cells("ID").Value) = IDOrder
                                ZmenenoPoloziek = ZmenenoPoloziek + 1
                            End If
                        Next

                        ' If at least one item moved, the new order opens under the parent form
                        ' and this list reloads. If none moved, the empty order is deleted.
                        If ZmenenoPoloziek > 0 Then
                            Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me.ParentForm, IDOrder)
                            Nacist()
                        Else
                            Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Delete(IDOrder)
                        End If
                    End If
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Edits only when the double-click lands on a row or inside one. A click whose element has no
    ''' RowUIElement ancestor, such as a header, is ignored.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim ClickedGrid As Infragistics.Win.UltraWinGrid.UltraGrid = sender
        Dim UIElement As Infragistics.Win.UIElement = ClickedGrid.DisplayLayout.UIElement.LastElementEntered
        Dim RowElement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf UIElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            RowElement = UIElement
        Else
            RowElement = UIElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If RowElement Is Nothing Then Exit Sub
        End If
        Edit()
    End Sub

    Private Sub btnKosik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKosik.Click
        Manager.Manager.GetInterface.AddItemByProduct(Grd.SelectedID("ID_Produkt"))
    End Sub

    Private Sub btnKartaProduktu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKartaProduktu.Click
        ' Maps the selected product to its group, then to that group's product for this order's
        ' supplier, and opens that product.
        Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.SelectedID("ID_Produkt") & ""))
        Dim IDPokartu As Integer = Produkty.Produkt.GetID(IDSkupina, iIDDodavatel)
        Produkty.Produkt.GetNew.Open(IDPokartu)
    End Sub

    Private Sub btnKartaSkupiny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKartaSkupiny.Click
        Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.SelectedID("ID_Produkt") & ""))
        ' Opens the product group found from the selected row's product.
        Produkty.Skupina.GetNew.Open(IDSkupina)
    End Sub

    Private Sub btnKartaSkladova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKartaSkladova.Click
        Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.SelectedID("ID_Produkt") & ""))
        Dim IDPokartu As Integer = Produkty.Produkt.GetID(IDSkupina, iIDDodavatel)
        ' Same lookup as btnKartaProduktu, then picks that product's stock card in the session's
        ' current warehouse.
        Dim IDSklKarta As Integer = Warehouse.SkladoveKarty.Karta.GetID(IDPokartu, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
        Warehouse.SkladoveKarty.Karta.GetNew.Open(IDSklKarta)
    End Sub

    Private Sub btnSkladovaSkupina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkladovaSkupina.Click
        ' Opens the stock group for the same group ID that btnKartaSkupiny uses.
        Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.SelectedID("ID_Produkt") & ""))
        Warehouse.SkladoveKarty.Skupina.GetNew.Open(IDSkupina)
    End Sub

    ''' <summary>
    ''' A new search reloads through Nacist, which passes the query through SQL_GetTextQry again.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' When loading ends the toolbar is unlocked and tool states are recomputed for the new rows
    ''' and selection.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Set_Tlacitka()
        UltraToolbarsManager1.Enabled = True
    End Sub

    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        ' The toolbar stays locked while the grid loads, so no command acts on rows that are being
        ' replaced.
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Each selection change recomputes the tool states.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

End Class
