' Shows in the grid Grd the DOKLADY_Polozky_Storno rows whose ID_Prijemka matches a stored ID,
' joined with product, group, supplier, name, unit and user lookups. The public Nacist stores its
' four arguments in fields and calls the private Nacist. The private Nacist builds the SQL, fills
' a DataSet and binds it to Grd. Binding raises InitializeLayout, which configures the columns,
' and InitializeRow for each row, which colours the row by Deleted_IDAction. After each load, key
' press and mouse release, Set_Tlacitka reports the grid's row count through event_OnCountChange;
' the toolbar's Refresh tool reloads with the stored fields.
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Core

Public Class ctlDeletedItems

    ''' <summary>
    ''' Starts at -1, so a Refresh before the public Nacist has run queries ID_Prijemka=-1. Of the
    ''' four fields, only this one is used in the SQL.
    ''' </summary>
    Dim iIDVydejka As Integer = -1
    Dim iIDPripad As Integer = -1
    Dim iIDKontakt As Integer = -1
    Dim iInterni As Boolean = False

    ' EVENTS '
    Event event_DoubleClick()
    Event event_KeyPress(ByVal KeyID As Integer)
    ''' <summary>
    ''' Raised by Set_Tlacitka with Grd.Rows.Count after every load, key down and mouse up, so
    ''' listeners can show how many items are listed.
    ''' </summary>
    Event event_OnCountChange(ByVal Count As Integer)

    ''' <summary>
    ''' Public entry point: stores all four IDs so that a later Refresh from the toolbar reloads the
    ''' same data, then runs the actual load.
    ''' </summary>
    Public Sub Nacist(ByVal IDVydejka As Integer, ByVal IDKontakt As Integer, ByVal IDPripad As Integer, ByVal Interni As Boolean)
        iIDPripad = IDPripad
        iIDVydejka = IDVydejka
        iIDKontakt = IDKontakt
        iInterni = Interni

        Nacist()
    End Sub
    Private Sub Nacist()
        ' Lets pending UI messages run before the wait cursor is shown; the second DoEvents lets
        ' both cursors repaint before the query blocks the thread.
        Application.DoEvents()


        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        ' The SELECT column order matters: InitializeLayout hides columns 0 to 6 by position,
        ' which are ID through StavPolozky in this list.
        Dim sSQL As String
        Dim da As System.Data.SqlClient.SqlDataAdapter

        Try

            ' LEFT JOINs keep a row even when its product or lookups are missing. SKLAD_Produkty
            ' is read twice: the level-2 row matching ID_Produkt, then the level-1 row named by
            ' its ID_Parent. Nazev_Polozky trims the leading space left when Nazev is null, so a
            ' null Nazev with Nazev_2 'X' gives 'X'. Cena_Nakupni is the unit purchase price times
            ' the quantity: 12.50 for 4 units gives 50.00. StavPolozky is an empty text column.
            ' The WHERE keeps rows whose ID_PolozkaZdroj is null or -1.
            sSQL = "SELECT " & _
                               "     DOKLADY_Polozky_Storno.ID, " & _
                               "    DOKLADY_Polozky_Storno.ID_Prijemka,  " & _
                               "    DOKLADY_Polozky_Storno.ID_Produkt,  " & _
                               "    DOKLADY_Polozky_Storno.ID_SkladKarta,  " & _
                               "   DOKLADY_Polozky_Storno.ID_Doklad, " & _
                               "   DOKLADY_Polozky_Storno.Deleted_IDAction, " & _
                               "   '' as StavPolozky, " & _
                               "    Skupiny.Kod_Zbozi + ' ' + ISNULL(SYSTEM_Kontakty.JeDodavatel_Zkratka, '') AS Kod_Skupiny, " & _
                               "    Produkty.Kod_Zbozi AS Kod_Produktu, " & _
                               "    Produkty.TecDoc_BrandName AS Znacka , " & _
                               "    ltrim(isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'')) as Nazev_Polozky, " & _
                               "    DOKLADY_Polozky_Storno.Mnozstvi_Vydej , " & _
                               "    a_Ciselnik.Val_3 AS MJednotka_Zkratka, " & _
                               "    DOKLADY_Polozky_Storno.Cena_MJ_Nakupni * Mnozstvi_Vydej as Cena_Nakupni, " & _
                               "   DOKLADY_Polozky_Storno.Cena_MJ_PoSleve, " & _
                               "    DOKLADY_Polozky_Storno.Cena_Celkem_PoSleve, " & _
                               "   a_Ciselnik.Val_4 AS MJednotka_Format, " & _
                               "    v_UZIVATELE_Jmeno.Uzivatel as Odstranil, " & _
                               "   DOKLADY_Polozky_Storno.Deleted_Date " & _
                               " FROM " & _
                               "      DOKLADY_Polozky_Storno  " & _
                               "           LEFT JOIN " & _
                               "           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON Produkty.ID=DOKLADY_Polozky_Storno.ID_Produkt " & _
                               "           LEFT JOIN " & _
                               "           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON Skupiny.ID=Produkty.ID_Parent " & _
                               "           LEFT JOIN " & _
                               "           SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID=Produkty.ID_Dodavatel " & _
                               "           LEFT JOIN " & _
                               "           SKLAD_CIS_Nazvy with (nolock) ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev " & _
                               "           LEFT JOIN " & _
                               "           a_Ciselnik with (nolock) ON DOKLADY_Polozky_Storno.ID_MJednotka = a_Ciselnik.ID " & _
                               "           LEFT JOIN " & _
                               "           v_UZIVATELE_Jmeno ON DOKLADY_Polozky_Storno.Deleted_IDUzivatel=v_UZIVATELE_Jmeno.ID" & _
                               " WHERE " & _
                               "      DOKLADY_Polozky_Storno.ID_Prijemka=" & Me.iIDVydejka & " AND " & _
                               "            isnull(DOKLADY_Polozky_Storno.ID_PolozkaZdroj,-1) = -1 "

            ' Wraps the query in the derived table DTBLORDER so the final result is sorted by ID.
            sSQL = "SELECT * from (" & sSQL & ") DTBLORDER ORDER BY ID "


            Dim ds As New DataSet
            ' The DataSet holds the rows in memory after Fill, so the grid's binding does not
            ' depend on the adapter once Database.Close has been called.
            da = New SqlClient.SqlDataAdapter(sSQL, Database.Connection)
            da.Fill(ds, "Tbl")

            ' Binding raises Grd's InitializeLayout, then InitializeRow once for each row.
            Grd.SetDataBinding(ds, "Tbl")
            Database.Close(da)

            ' Row filtering is switched on after the binding is in place.
            Grd.DisplayLayout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            ' Reports the new row count to listeners once the data is bound.
            Me.Set_Tlacitka()

        Catch ex As Exception
            ' The exception is handled here, so execution continues below and the cursors are
            ' reset even when the query fails.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()

        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()


    End Sub
    ''' <summary>
    ''' Sets grid behaviour, captions, formats and column order each time the grid gets a new
    ''' layout. Columns are found by name from the SQL aliases, so renaming an alias there requires
    ''' the same change here.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' A click selects the whole row, and Extended allows several rows to be selected at once.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
        e.Layout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted

        e.Layout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        ' Columns 0 to 6 (the IDs, Deleted_IDAction and StavPolozky) are hidden by position, not
        ' by name.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True

        e.Layout.Bands(0).Columns("MJednotka_Format").Hidden = True
        e.Layout.Bands(0).Columns("MJednotka_Zkratka").Hidden = False

        e.Layout.Bands(0).Columns("Kod_Skupiny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("StavPolozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cena_Nakupni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Deleted_Date").Header.Caption = "Datum" & vbCrLf & "operace"
        e.Layout.Bands(0).Columns("Odstranil").Header.Caption = "Provedl"

        ' Quantity always shows two decimals with at least one integer digit: 3 shows as "3.00",
        ' with the decimal separator taken from the current culture.
        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Format = "#0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Nakupni").Format = "# ### ##0.00"
        ' Shows only the date part of Deleted_Date.
        e.Layout.Bands(0).Columns("Deleted_Date").Format = "dd.MM.yyyy"

        ' Captions come from Translator keyed by number; vbCrLf splits a caption over the two
        ' header lines set by ColHeaderLines = 2.
        e.Layout.Bands(0).Columns("Kod_Skupiny").Header.Caption = Translator.LocalizedString(660) & vbCrLf & Translator.LocalizedString(661)
        e.Layout.Bands(0).Columns("Kod_Produktu").Header.Caption = Translator.LocalizedString(662) & vbCrLf & Translator.LocalizedString(663)
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = Translator.LocalizedString(664)
        e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = Translator.LocalizedString(665) & vbCrLf & Translator.LocalizedString(667)
        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.Caption = Translator.LocalizedString(668)
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.Caption = Translator.LocalizedString(669) & vbCrLf & Translator.LocalizedString(670)
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.Caption = Translator.LocalizedString(671) & vbCrLf & Translator.LocalizedString(672)
        e.Layout.Bands(0).Columns("MJednotka_Zkratka").Header.Caption = Translator.LocalizedString(673)
        e.Layout.Bands(0).Columns("StavPolozky").Header.Caption = Translator.LocalizedString(674)
        e.Layout.Bands(0).Columns("Cena_Nakupni").Header.Caption = Translator.LocalizedString(675) & vbCrLf & Translator.LocalizedString(676)


        ' Sets the left-to-right order of the visible columns.
        e.Layout.Bands(0).Columns("Kod_Skupiny").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Kod_Produktu").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Znacka").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Nazev_Polozky").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("MJednotka_Zkratka").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Cena_Nakupni").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("StavPolozky").Header.VisiblePosition = 10

        e.Layout.Bands(0).Columns("MJednotka_Zkratka").Width = 25

        e.Layout.Bands(0).Columns("Kod_Skupiny").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Skupiny").CellAppearance.FontData.Name = "Tahoma"
        e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.FontData.Name = "Tahoma"


    End Sub
    ''' <summary>
    ''' Chooses a row's colour and icon from Deleted_IDAction. A null value becomes "" through
    ''' &amp;, Val("") gives 0, and the row falls to Case Else, keeping the default look.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow


        Select Case CInt(Val(e.Row.Cells("Deleted_IDAction").Value & ""))
            ' Code 3 gets crimson text and the RecycleBin_16 icon in the Kod_Skupiny cell; codes 1
            ' and 2 share gray text and the Rename_16 icon.
            Case 3
                e.Row.Appearance.ForeColor = Color.Crimson
                e.Row.Cells("Kod_Skupiny").Appearance.Image = My.Resources.RecycleBin_16
            Case 1
                e.Row.Appearance.ForeColor = Color.Gray
                e.Row.Cells("Kod_Skupiny").Appearance.Image = My.Resources.Rename_16
            Case 2
                e.Row.Appearance.ForeColor = Color.Gray
                e.Row.Cells("Kod_Skupiny").Appearance.Image = My.Resources.Rename_16
            Case Else

        End Select

    End Sub

    Private Sub Set_Tlacitka()
        ' Counts the selected rows. The count raised below is Grd.Rows.Count, the number of listed
        ' rows, not the selection.
        Dim iCount As Integer = Grd.Selected.Rows.Count
        If iCount <> 1 Then
        End If

        RaiseEvent event_OnCountChange(Grd.Rows.Count)

    End Sub

    ''' <summary>
    ''' Keyboard and mouse actions can change the selection, so both of them re-run Set_Tlacitka.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Resolves the grid row under the pointer from the last UI element the mouse entered.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim xGrd As UltraGrid = sender
        Dim row As Infragistics.Win.UltraWinGrid.RowUIElement = Nothing
        Dim elem As UIElement = xGrd.DisplayLayout.UIElement.LastElementEntered

        If TypeOf elem Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            row = CType(elem, UltraWinGrid.RowUIElement)
        Else
            ' When the element is a cell or another part of a row, GetAncestor walks up to the row
            ' element. A double-click outside any row, such as on a header, finds no row and
            ' exits.
            row = CType(elem.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If row Is Nothing Then
                Exit Sub
            End If
        End If


    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Refresh reloads with the IDs stored by the last public Nacist call; Export passes the
        ' grid as it is currently shown to DataExporter.
        Select Case e.Tool.Key
            Case "Refresh"
                Me.Nacist()
            Case "Export"
                Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub

End Class
