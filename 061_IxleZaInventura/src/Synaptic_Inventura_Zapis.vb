''' <summary>
''' A user control that lists the records of one inventory (rows of INVENTURA_Zapis whose
''' ID_Inventura matches) in a grid, enriched with product, supplier, position, user and
''' cross-reference data, and lets the user add, edit, delete, export and reprice them. The owner
''' must call the public Nacist(IDInventura, PoSkupinach) first, which stores the inventory ID and
''' the mode, loads the grid and then reads the lock state. Three fields are shared by every action:
''' iIDInventura goes into every SQL statement, iUzavreno blocks all changes while set, and
''' NaSkupinu chooses which dialog class is opened and hides two columns. Toolbar clicks, grid
''' double-clicks and the search panel all funnel into Add, Edit, Delete or the private Nacist
''' reload, and selection events keep the edit and delete buttons in step with the grid.
''' </summary>
Public Class Synaptic_Inventura_Zapis
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Stays -1 until Nacist(IDInventura, PoSkupinach) runs; it is concatenated unquoted into the
    ''' WHERE of the load query and of the repricing UPDATE.
    ''' </summary>
    Private iIDInventura As Integer = -1
    ''' <summary>
    ''' Set only by NacistZamek; Add, Edit, Delete and the "Ocenit" tool each check it first and
    ''' stop with a message while it is True.
    ''' </summary>
    Private iUzavreno As Boolean = False
    ''' <summary>
    ''' When True, Add and Edit open AddZapisPolozkaSkupina instead of AddZapisPolozka, and the
    ''' layout hides Kod_Produktu and Dodavatel.
    ''' </summary>
    Private NaSkupinu As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny (kat. číslo)", "Kod_Zbozi")
        IxlezaCaptionSublist1.AddSearchColumn("Skladové číslo", "Kod_Produktu")
        IxlezaCaptionSublist1.AddSearchColumn("Název položky", "Nazev_Polozky")

    End Sub

    ''' <summary>
    ''' Re-reads the lock state for the current iIDInventura, then refreshes the buttons; it can
    ''' also be called alone after the lock changes.
    ''' </summary>
    Public Sub NacistZamek()
        iUzavreno = Core.NETCore.InventuraSkladu.Inventura.Uzavreno(iIDInventura)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The ID and mode are stored before loading because the query and any layout initialization
    ''' triggered by the load read them; the lock is read afterwards and runs even if the load
    ''' reported an error.
    ''' </summary>
    Public Sub Nacist(ByVal IDInventura As Integer, ByVal PoSkupinach As Boolean)
        iIDInventura = IDInventura
        NaSkupinu = PoSkupinach
        Nacist()
        NacistZamek()
    End Sub

    ''' <summary>
    ''' Builds the record query, lets the search panel rewrite it, wraps it for sorting, and loads
    ''' it into the grid; it is called again after every add, edit, delete, repricing, refresh and
    ''' search.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim xSQL As String
            Dim xPositions As String

            ' SQL text that is embedded below as the derived table Positions and joined on ID to
            ' supply the Position column.
            xPositions = Core.NETCore.Warehouse.Locations.Location.TablePositionsWithPattern

            ' The first five selected columns (ID through ID_Uzivatel) are hidden in the layout by
            ' index, so their order must stay. Kod_Produktu comes from SKLAD_Produkty via
            ' ID_Podprodukt, while Kod_Zbozi comes from std_Produkty. isnull turns a missing
            ' ID_Pozice into 0, so both null and 0 show 'žádná'. Minicross keeps only the lowest
            ' cross ID per product and contact pair, so each record joins at most one
            ' SYSTEM_Kontakty_Cross row: if product 10 with supplier 3 has cross rows 7 and 12,
            ' only row 7 is joined and the record is not doubled.
            xSQL = "SELECT        INVENTURA_Zapis.ID, " & _
                        "                INVENTURA_Zapis.ID_Inventura, " & _
                        "                INVENTURA_Zapis.ID_Produkt, " & _
                        "                INVENTURA_Zapis.ID_SkladKarta, " & _
                        "                INVENTURA_Zapis.ID_Uzivatel, " & _
                        "                SKLAD_Produkty.Kod_Zbozi as Kod_Produktu, " & _
                        "                std_Produkty.Kod_Zbozi, " & _
                        "                SYSTEM_Kontakty.JeDodavatel_Zkratka as Dodavatel, " & _
                        "               std_Produkty.Nazev_Polozky, " & _
                        "                std_Produkty.Sortiment , " & _
                        "                INVENTURA_Zapis.Mnozstvi, " & _
                        "                INVENTURA_Zapis.Mnozstvi_Zapis, " & _
                        "                CASE WHEN isnull(ID_Pozice,0) > 0 THEN Positions.Position ELSE 'žádná' END as NazevPozice, " & _
                        "               INVENTURA_Zapis.Pozice_Text, " & _
                        "               INVENTURA_Zapis.Datum, " & _
                        "                std_Uzivatele.Uzivatel, " & _
                        "                INVENTURA_Zapis.Poznamka, " & _
                        "               INVENTURA_Zapis.TerminalSN, " & _
                        "               INVENTURA_Zapis.Cena_MJ_Skladova, " & _
                        "               std_Produkty.TecDoc_BrandName AS Vyrobce, " & _
                        "               SYSTEM_Kontakty_Cross.Cizi_kod, " & _
                        "               SYSTEM_Kontakty_Cross.Znacka as Cizi_znacka" & _
                        " FROM           INVENTURA_Zapis  " & _
                        "						LEFT OUTER JOIN " & _
                        "               std_Uzivatele ON " & _
                        "                INVENTURA_Zapis.ID_Uzivatel = " & _
                        "                std_Uzivatele.ID LEFT OUTER JOIN " & _
                        "               std_Produkty ON " & _
                        "                INVENTURA_Zapis.ID_Produkt = std_Produkty.ID " & _
                        "                LEFT OUTER JOIN " & _
                        "               SKLAD_Produkty " & _
                        "               ON  INVENTURA_Zapis.ID_Podprodukt = SKLAD_Produkty.ID " & _
                        "                LEFT OUTER JOIN " & _
                        "               SYSTEM_Kontakty " & _
                        "               ON  SKLAD_Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID " & _
                        "                LEFT OUTER JOIN " & _
                        "               SKLAD_Cis_Pozice " & _
                        "               ON INVENTURA_Zapis.ID_Pozice = SKLAD_Cis_Pozice.ID" & _
                        "                LEFT JOIN " & _
                        "               (select min(id) as min_id, id_produkt,ID_Kontakt from SYSTEM_Kontakty_Cross group by id_produkt, ID_Kontakt) as Minicross" & _
                        "                ON INVENTURA_Zapis.ID_Produkt=Minicross.ID_Produkt and Minicross.ID_Kontakt = SYSTEM_Kontakty.ID" & _
                        "                LEFT JOIN " & _
                        "               SYSTEM_Kontakty_Cross " & _
                        "               ON SYSTEM_Kontakty_cross.ID = Minicross.min_id" & _
                        "                LEFT JOIN " & _
                        "               (" & xPositions & ") Positions ON Positions.ID = SKLAD_CIS_Pozice.ID" & _
                        " WHERE           INVENTURA_Zapis.ID_Inventura=" & iIDInventura
            ' The search panel receives the unsorted query and returns the text that is actually
            ' run, which is where the search columns registered in the constructor take effect.
            xSQL = IxlezaCaptionSublist1.SQL_GetTextQry(xSQL)

            ' SQL Server does not accept ORDER BY inside a derived table without TOP, so the sort
            ' is applied to a wrapper; the highest ID comes first.
            xSQL = "SELECT * FROM (" & xSQL & ") DTBL  " & _
                    " ORDER BY ID Desc"

            Grd.LoadData(xSQL, True)
            ' Reloading can change the selection, so the button state is recalculated.
            Set_Tlacitka()
        Catch ex As Exception
            ' Errors are reported through ErrorHandler and not rethrown, so the caller continues.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Clicking selects whole rows, and extended selection allows several rows at once, which
        ' Delete relies on to remove all selected records.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        ' Apply header layout 
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Columns 0–4 are the ID columns in the order the query selects them.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True

        ' Poznamka is hidden as a column but still shown as the row preview set up further below.
        Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Vyrobce").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").Hidden = True

        Grd.DisplayLayout.Bands(0).Columns("Kod_Produktu").Header.Caption = "Skladové" & vbCrLf & "číslo"
        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny" & vbCrLf & "(kat. číslo)"
        Grd.DisplayLayout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"

        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Název" & vbCrLf & "položky"
        Grd.DisplayLayout.Bands(0).Columns("Sortiment").Header.Caption = "Sortiment"
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství" & vbCrLf & "(číslo)"
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Zapis").Header.Caption = "Množství" & vbCrLf & "(text)"
        Grd.DisplayLayout.Bands(0).Columns("NazevPozice").Header.Caption = "Umístění"
        Grd.DisplayLayout.Bands(0).Columns("Pozice_Text").Header.Caption = "Umístění" & vbCrLf & "(text)"
        Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Header.Caption = "Zapsal"
        Grd.DisplayLayout.Bands(0).Columns("Vyrobce").Header.Caption = "Výrobce"
        Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").Header.Caption = "Cizí" & vbCrLf & "kod"
        Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").Header.Caption = "Cizí" & vbCrLf & "výrobce"

        ' Mnozstvi holds the numeric amount, while Mnozstvi_Zapis is the text form shown next to
        ' it.
        Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yy HH:mm:ss"
        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Sortiment").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").Format = "#0.00"
        Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Vyrobce").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").Format = ""

        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Sortiment").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Zapis").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("NazevPozice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Vyrobce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left


        Grd.DisplayLayout.Bands(0).Columns("Kod_Produktu").Width = 90
        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Width = 90
        Grd.DisplayLayout.Bands(0).Columns("Dodavatel").Width = 40


        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Width = 120
        Grd.DisplayLayout.Bands(0).Columns("Sortiment").Width = 100

        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").Width = 60
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Zapis").Width = 90

        Grd.DisplayLayout.Bands(0).Columns("NazevPozice").Width = 70
        Grd.DisplayLayout.Bands(0).Columns("Datum").Width = 120
        Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Width = 150


        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Arial"
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.FontData.Name = "Arial"
        ' Show TTC Preview
        e.Layout.Bands(0).AutoPreviewField = "Poznamka"
        e.Layout.Bands(0).AutoPreviewEnabled = True
        e.Layout.Bands(0).AutoPreviewMaxLines = 5
        e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
        e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

        ' The caption includes the current currency code read from Currency.Zkratka at layout
        ' time.
        Grd.DisplayLayout.Bands(0).Columns("Cena_MJ_Skladova").Header.Caption = "Cena MJ" & vbCrLf & "(" & Core.NETCore.WorldRegions.Currency.Currency.Zkratka & ")"
        Grd.DisplayLayout.Bands(0).Columns("Cena_MJ_Skladova").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Cena_MJ_Skladova").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Footer sums for both amount columns.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Mnozstvi", Core.IxleZaGrid.SummaryField.SummaryFormat.Plus_0_Decimals)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Mnozstvi_Zapis", Core.IxleZaGrid.SummaryField.SummaryFormat.Plus_0_Decimals)


        ' The saved layout is applied after all defaults above, so a stored layout under this key
        ' overrides them.
        IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "ZAPIS_POLOZEK_INVENTURY_7_1_365")

        ' This runs after the saved layout, so in group mode these two columns stay hidden
        ' whatever the stored layout says.
        If NaSkupinu Then
            e.Layout.Bands(0).Columns("Kod_Produktu").Hidden = True
            e.Layout.Bands(0).Columns("Dodavatel").Hidden = True

        End If
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Only Upravit and Odstranit depend on the selection; the other tools stay as they are.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools.Item("Upravit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Odstranit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools.Item("Upravit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Odstranit").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Selection can change by keyboard or mouse, so both events refresh the buttons.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' LastElementEntered is the UI element last under the pointer; the double-click counts only if
    ''' that element is a row or lies inside one, so clicks on headers or empty space are ignored.
    ''' Edit then works on the first selected row, not on rowUI.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        'Musime preverit jestli je doubleclick na radek
        Dim Gr As Infragistics.Win.UltraWinGrid.UltraGrid = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim rowUI As Infragistics.Win.UltraWinGrid.RowUIElement = Nothing
        Dim elemUI As Infragistics.Win.UIElement = Gr.DisplayLayout.UIElement.LastElementEntered

        If (Not (TypeOf elemUI Is Infragistics.Win.UltraWinGrid.RowUIElement)) Then
            rowUI = CType(elemUI.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If (rowUI Is Nothing) Then
                Exit Sub
            End If
        Else
            rowUI = CType(elemUI, Infragistics.Win.UltraWinGrid.RowUIElement)
        End If

        Edit()
    End Sub

    ''' <summary>
    ''' A new record ID is reserved with NewID before the dialog opens and is passed with True. On
    ''' Retry the grid is reloaded and Add calls itself to open a fresh dialog for the next entry;
    ''' Cancel and Abort change nothing.
    ''' </summary>
    Private Sub Add()
        If iUzavreno Then
            Ixleza.Controls.UI.MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", MsgBoxStyle.Information)
            Exit Sub
        End If


        ' The mode decides the dialog class; both receive the same arguments.
        If Not NaSkupinu Then
            Dim xDlg As AddZapisPolozka
            xDlg = New AddZapisPolozka(Core.NETCore.Database.NewID("INVENTURA_Zapis"), iIDInventura, -1, True)

            Select Case xDlg.ShowDialog()
                Case DialogResult.OK
                    Nacist()
                Case DialogResult.Retry
                    Nacist()
                    Add()
                Case DialogResult.Cancel
                Case DialogResult.Abort

            End Select
        Else
            Dim xDlg As AddZapisPolozkaSkupina
            xDlg = New AddZapisPolozkaSkupina(Core.NETCore.Database.NewID("INVENTURA_Zapis"), iIDInventura, -1, True)

            Select Case xDlg.ShowDialog()
                Case DialogResult.OK
                    Nacist()
                Case DialogResult.Retry
                    Nacist()
                    Add()
                Case DialogResult.Cancel


            End Select
        End If
    End Sub

    ''' <summary>
    ''' Takes the ID of the first selected row and passes False. On Retry it reloads and then calls
    ''' Add, so a new-record dialog follows the edit.
    ''' </summary>
    Private Sub Edit()
        If iUzavreno Then
            Ixleza.Controls.UI.MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", MsgBoxStyle.Information)
            Exit Sub
        End If


        If Not NaSkupinu Then
            Dim xDlg As AddZapisPolozka
            ' Val turns the cell value into a number; a non-numeric value gives 0.
            xDlg = New AddZapisPolozka(Val(Grd.Selected.Rows(0).Cells("ID").Value), iIDInventura, -1, False)

            Select Case xDlg.ShowDialog()
                Case DialogResult.OK
                    Nacist()
                Case DialogResult.Retry
                    Nacist()
                    Add()
                Case DialogResult.Cancel
                Case DialogResult.Abort

            End Select
        Else
            Dim xDlg As AddZapisPolozkaSkupina
            xDlg = New AddZapisPolozkaSkupina(Val(Grd.Selected.Rows(0).Cells("ID").Value), iIDInventura, -1, False)

            Select Case xDlg.ShowDialog()
                Case DialogResult.OK
                    Nacist()
                Case DialogResult.Retry
                    Nacist()
                    Add()
                Case DialogResult.Cancel

            End Select
        End If
    End Sub

    ''' <summary>
    ''' After the lock check, the access right and a confirmation, each selected row is deleted with
    ''' its own command; the grid is reloaded only once at the end, so the selection stays intact
    ''' while the loop runs.
    ''' </summary>
    Private Sub Delete()
        If iUzavreno Then
            Ixleza.Controls.UI.MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", MsgBoxStyle.Information)
            Exit Sub
        End If


        ' OveritOpravneni is asked for right 561; if it returns False, the method ends without a
        ' message of its own.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(561) Then Exit Sub

        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané položky?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        Dim x As Integer
        For x = 0 To Grd.Selected.Rows.Count - 1
            ' A fresh command per row, closed in Finally, so a failure on one row is reported and
            ' the loop goes on with the next.
            Dim xCmd As New SqlClient.SqlCommand

            xCmd.Connection = Core.NETCore.Database.Connection
            Try
                xCmd.CommandText = "DELETE INVENTURA_Zapis WHERE ID=" & Val(Grd.Selected.Rows(x).Cells("ID").Value)
                xCmd.ExecuteNonQuery()
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                Core.NETCore.Database.Close(xCmd)
            End Try
        Next
        Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches on the tool key; any exception from the chosen action is reported here instead of
    ''' escaping the event.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Nový"
                    Add()
                Case "Upravit"
                    Edit()
                Case "Odstranit"
                    Delete()
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                ' Repricing sets Cena_MJ_Skladova of every record in this inventory to the
                ' FIFO_Cena of its linked SKLAD_Karty row; records with ID_SkladKarta 0 or less
                ' keep their price.
                Case "Ocenit"

                    If iUzavreno Then
                        Ixleza.Controls.UI.MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", MsgBoxStyle.Information)
                        ' Leaving here skips the reload at the end of this case.
                        Exit Sub
                    End If

                    ' Only supervisors may reprice; everyone else gets the message in the Else
                    ' branch, and the grid is still reloaded.
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                        If Ixleza.Controls.UI.MsgboxTranslated("Provést přecenění podle aktuální skladové ceny?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                        ' DoEvents lets the confirmation close and the wait cursor paint before
                        ' the UPDATE blocks the UI thread.
                        System.Windows.Forms.Application.DoEvents()
                        Me.Cursor = Cursors.WaitCursor
                        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                        System.Windows.Forms.Application.DoEvents()
                        Dim Cmd As New SqlClient.SqlCommand("UPDATE     INVENTURA_Zapis " & _
                                                            "SET        INVENTURA_Zapis.Cena_MJ_Skladova = SKLAD_Karty.FIFO_Cena " & _
                                                            "FROM       INVENTURA_Zapis " & _
                                                            "           Join " & _
                                                            "           SKLAD_Karty ON INVENTURA_Zapis.ID_SkladKarta = SKLAD_Karty.ID" & _
                                                            " WHERE      INVENTURA_Zapis.ID_Inventura = " & iIDInventura & " And INVENTURA_Zapis.ID_SkladKarta > 0 ", Core.NETCore.Database.Connection)
                        ' CommandTimeout is in seconds.
                        Cmd.CommandTimeout = 600000
                        Try
                            Cmd.ExecuteNonQuery()
                        Finally
                            Core.NETCore.Database.Close(Cmd)
                            Me.Cursor = Cursors.Default
                            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
                        End Try
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("K ocenění položke musíte být členem skupiny supervisor.", MsgBoxStyle.Information)
                    End If
                    ' The cursors are restored again for every path that reaches this point, and
                    ' the reload shows the new prices.
                    System.Windows.Forms.Application.DoEvents()
                    Me.Cursor = Cursors.Default
                    Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
                    System.Windows.Forms.Application.DoEvents()
                    Nacist()
                Case "Aktualizovat" : Nacist()
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Each search from the panel reloads through Nacist, where SQL_GetTextQry applies it.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch1() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub
End Class
