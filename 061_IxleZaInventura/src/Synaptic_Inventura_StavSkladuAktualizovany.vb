' Shows the stock snapshot rows that one inventory holds for one warehouse, either one row per
' stock card or one row per product group, and lets the user open, delete, re-price and regenerate
' them. Callers must start with Nacist(IDInventura, IDSklad, PoSkupinach), which stores the three
' keys that every query and action reads, loads the grid and reads whether the inventory is
' closed. The private Nacist builds the SQL, passes it through the search panel and sorts it
' before an asynchronous grid load. While a load runs, its start and end events disable and
' re-enable the toolbar and search panel. Toolbar clicks dispatch to the actions, and each action
' that changes data ends with a reload.
Imports Ixleza.Controls.UI

Public Class Synaptic_Inventura_StavSkladuAktualizovany
    ''' <summary>
    ''' Stays -1 until Nacist(…) sets it. Every query, delete, re-price and regeneration is limited
    ''' to this inventory.
    ''' </summary>
    Private iIDInventura As Integer  = -1
    ''' <summary>
    ''' The warehouse whose stock cards are read. It also picks the position mode and joins the
    ''' group position table.
    ''' </summary>
    Private iIDSklad As Integer  = -1
    ''' <summary>
    ''' Closed state read by NacistZamek. While it is True, Add, Edit, Odstranit, Ocenit and
    ''' mnRefreshStavSkladu stop with a message instead of acting.
    ''' </summary>
    Private iUzavreno As Boolean = False
    ''' <summary>
    ''' True means group mode: rows are summed per product group, with -1 in ID_Podprodukt and
    ''' ID_SkladKarta. It changes the position column, the hidden columns, what Edit opens and the
    ''' regeneration query, and it blocks Ocenit.
    ''' </summary>
    Private NaSkupinu As Boolean = False
    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu

        '################################################################################################################
        ' 1. Nasledujici radek je vyhledavaci sloupec. Poradi vyhledavacich sloupcu je urceno poradim pridani
        '################################################################################################################

        IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny (kat. číslo)", "Kod_Zbozi")
        IxlezaCaptionSublist1.AddSearchColumn("Skladové číslo", "KodProduktu")
        IxlezaCaptionSublist1.AddSearchColumn("Název položky", "Nazev_Polozky")
      
        '################################################################################################################

    End Sub

   
    ''' <summary>
    ''' Needs iIDInventura to be set already. After reading the lock it refreshes the Edit and
    ''' Odstranit buttons.
    ''' </summary>
    Public Sub NacistZamek()
        iUzavreno = Core.NETCore.InventuraSkladu.Inventura.Uzavreno(iIDInventura)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The fields are assigned before loading because the private Nacist and NacistZamek read them
    ''' rather than taking parameters.
    ''' </summary>
    Public Sub Nacist(ByVal IDInventura As Integer, ByVal IDSklad As Integer, ByVal PoSkupinach As Boolean)
        iIDInventura = IDInventura
        iIDSklad = IDSklad
        NaSkupinu = PoSkupinach
        Nacist()
        NacistZamek()
       
    End Sub

 
    Private Sub Nacist()

        Try
            Dim Qry As String

            ' True when the warehouse uses the layout placement type. In that case both position
            ' columns become SQL expressions generated per product for this warehouse. Otherwise
            ' Pozice comes from the card's simplified position (card mode) or from the group
            ' position table (group mode), and PozicePrazdne is an empty string.
            Dim PozicovatNaStuplu As Boolean = Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(iIDSklad) = Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.RozvrzeniUmisteni

            ' SKLAD_Produkty is joined twice: level 1 as the group via ID_Produkt and level 2 as
            ' the product via ID_Podprodukt. Every join is a LEFT join, so a snapshot row survives
            ' missing catalogue data. Group rows (ID_Podprodukt -1) get NULL product code and
            ' supplier. The first four selected columns are hidden by position in
            ' Grd_InitializeLayout, so their order matters. The name is LTRIM(name + ' ' +
            ' Nazev_2): a NULL name with Nazev_2 'X' gives ' X' and then 'X'.
            Qry = "SELECT        INVENTURA_SkladAC.ID, " & _
                        "                INVENTURA_SkladAC.ID_Inventura, " & _
                        "                INVENTURA_SkladAC.ID_Produkt, " & _
                        "                INVENTURA_SkladAC.ID_SkladKarta, " & _
                        "                Produkty.Kod_Zbozi as KodProduktu, " & _
                        "                Skupiny.Kod_Zbozi , " & _
                        "                Skupiny.TecDoc_BrandName as Znacka , " & _
                        "                SYSTEM_Kontakty.JeDodavatel_Zkratka as Dodavatel, " & _
                        "               LTRIM(isnull(SKLAD_CIS_Nazvy.Nazev, '') + ' ' + isnull(Skupiny.Nazev_2,'')) Nazev_Polozky, " & _
                        "                SKLAD_CIS_Sortimenty.Nazev as Sortiment , " & _
                        "                INVENTURA_SkladAC.Mnozstvi, " & _
                        "                INVENTURA_SkladAC.Datum , " & _
                        "               INVENTURA_SkladAC.Cena_MJ_Skladova," & _
                        "               " & IIf(PozicovatNaStuplu, Core.NETCore.Warehouse.Locations.Location.DynamicPositionsWithPatternInOneLine(Core.NETCore.Warehouse.Locations.Location.OnStockTypes.Positions, "INVENTURA_SkladAC.ID_Produkt", iIDSklad), IIf(Not NaSkupinu, " SKLAD_Karty.Pozice_Zjednodusena ", " SKLAD_Karty_Skupiny_PoziceZ.Pozice ")) & "  as Pozice, " & _
                        "               " & IIf(PozicovatNaStuplu, Core.NETCore.Warehouse.Locations.Location.DynamicPositionsWithPatternInOneLine(Core.NETCore.Warehouse.Locations.Location.OnStockTypes.Empty, "INVENTURA_SkladAC.ID_Produkt", iIDSklad), "''") & "  as PozicePrazdne " & _
                        "FROM           INVENTURA_SkladAC with (nolock) " & _
                        "               LEFT OUTER JOIN " & _
                        "               (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny " & _
                        "               ON  INVENTURA_SkladAC.ID_Produkt = Skupiny.ID  " & _
                        "               LEFT OUTER JOIN " & _
                        "               (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty " & _
                        "               ON  INVENTURA_SkladAC.ID_Podprodukt = Produkty.ID  " & _
                        "               LEFT OUTER JOIN " & _
                        "               SKLAD_CIS_Nazvy " & _
                        "               ON  SKLAD_CIS_Nazvy.ID = Skupiny.ID_Nazev  " & _
                        "               LEFT OUTER JOIN " & _
                        "               SKLAD_CIS_Sortimenty " & _
                        "               ON  SKLAD_CIS_Sortimenty.ID = SKLAD_CIS_Nazvy.ID_Sortiment  " & _
                        "               LEFT OUTER JOIN " & _
                        "               SYSTEM_Kontakty " & _
                        "               ON  Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID  " & _
                        "               LEFT JOIN " & _
                        "               SKLAD_Karty with (nolock) ON SKLAD_Karty.ID=INVENTURA_SkladAC.ID_SkladKarta " & _
                        "               LEFT JOIN " & _
                        "               SKLAD_Karty_Skupiny_PoziceZ with (nolock) ON SKLAD_Karty_Skupiny_PoziceZ.ID_Skupina=INVENTURA_SkladAC.ID_Produkt AND  SKLAD_Karty_Skupiny_PoziceZ.ID_Sklad=" & iIDSklad & " " & _
                        "               " & _
                        "WHERE          INVENTURA_SkladAC.ID_Inventura=" & iIDInventura
            ' The search panel rewrites the query according to the current search input on its
            ' search columns.
            Qry = IxlezaCaptionSublist1.SQL_GetTextQry(Qry)
            ' Wrapping the filtered query as a derived table lets one ORDER BY apply to whatever
            ' the search step returned. Rows are listed by ID, highest first.
            Qry = "SELECT * FROM (" & Qry & ") DTBL  ORDER BY ID Desc"

            ' The load start and end events handle the UI locking. The parent form is passed along
            ' with the query.
            Grd.LoadDataAsync(Qry, True, Me.ParentForm)
        Catch Err As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(Err, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try


    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout for loaded data. It sets captions, formats and widths,
    ''' applies the saved layout, and finally applies the group-mode hiding.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Columns 0 to 3 are ID, ID_Inventura, ID_Produkt and ID_SkladKarta in the SELECT order.
        ' They are hidden but still read by Edit and by the delete loop.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True

        ' Hidden by default, although it gets a caption below.
        Grd.DisplayLayout.Bands(0).Columns("PozicePrazdne").Hidden = True


        ' The vbNewLine breaks in these captions rely on ColHeaderLines = 2 set above.
        e.Layout.Bands(0).Columns("KodProduktu").Header.Caption = "Skladové" & vbNewLine & "číslo"
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny" & vbNewLine & "(kat. číslo)"
        e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Název" & vbNewLine & "položky"

        Grd.DisplayLayout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
        Grd.DisplayLayout.Bands(0).Columns("Sortiment").Header.Caption = "Sortiment"
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství" & vbNewLine & "MJ"
        Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum a čas"
        Grd.DisplayLayout.Bands(0).Columns("PozicePrazdne").Header.Caption = "Pozice" & vbNewLine & "prazdné"

        ' Day.month.two-digit year with a 24-hour time, such as 05.03.24 14:07:09.
        Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yy HH:mm:ss"

        ' An empty format leaves the text of these string columns as returned.
        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").Format = "#0.00"

        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Sortiment").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Width = 90
        Grd.DisplayLayout.Bands(0).Columns("Dodavatel").Width = 40
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Width = 120
        Grd.DisplayLayout.Bands(0).Columns("Sortiment").Width = 100
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").Width = 60
        Grd.DisplayLayout.Bands(0).Columns("Datum").Width = 120

        Grd.DisplayLayout.Bands(0).Columns("KodProduktu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True


        Grd.DisplayLayout.Bands(0).Columns("KodProduktu").CellAppearance.FontData.Name = "Tahoma"
        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Tahoma"
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.FontData.Name = "Tahoma"

        ' The caption appends the currency abbreviation, so the header shows which currency the
        ' unit price is in.
        Grd.DisplayLayout.Bands(0).Columns("Cena_MJ_Skladova").Header.Caption = "Cena MJ" & vbNewLine & "(" & Core.NETCore.WorldRegions.Currency.Currency.Zkratka & ")"
        ' The spaces are literal group separators, so 1234567.5 displays as 1 234 567.50.
        Grd.DisplayLayout.Bands(0).Columns("Cena_MJ_Skladova").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Cena_MJ_Skladova").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' Adds a sum of Mnozstvi in the integer summary format, giving a total quantity for the
        ' listed rows.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Mnozstvi", Core.IxleZaGrid.SummaryField.SummaryFormat.Integer)


        'NACTENI VLASTNIHO NASTAVENI GRIDU SKLADOVEHO KONTEXTU"
        '------------------------------------------
        IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "INVENTURY_STAV_SKLADU_AKT_7_1_365")

        ' This runs after the saved layout is loaded, so in group mode the product code and
        ' supplier columns end up hidden whatever that layout holds. Group rows have no product to
        ' show in them.
        If (NaSkupinu) Then
            e.Layout.Bands(0).Columns("KodProduktu").Hidden = True
            e.Layout.Bands(0).Columns("Dodavatel").Hidden = True

        End If

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Edit and Odstranit are enabled only when at least one row is selected; the closed state is
    ''' not considered here. It is called after key presses, mouse-up, load end and the lock read,
    ''' because row selection can change at each of these.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
        End If


    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Only a double-click on a row or inside one opens it. Clicks on headers or empty grid area
    ''' find no row ancestor and return.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim IGrid As Infragistics.Win.UltraWinGrid.UltraGrid = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim itemElement As Infragistics.Win.UIElement = IGrid.DisplayLayout.UIElement.LastElementEntered
        Dim item As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf itemElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            item = DirectCast(itemElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            item = DirectCast(itemElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If item Is Nothing Then Exit Sub
        End If

        ' Edit works on the selected row. With CellClickAction.RowSelect, the clicked row is
        ' already selected.
        Edit()

    End Sub

    Private Sub Add()

        If iUzavreno Then
            MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", vbInformation + MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Stops on a closed inventory. Card mode opens the stock card by ID_SkladKarta. Group mode
    ''' opens the group card by ID_Produkt together with the warehouse, because group rows carry -1
    ''' in ID_SkladKarta.
    ''' </summary>
    Private Sub Edit()

        If iUzavreno Then
            MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", vbInformation + MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If


        If Not NaSkupinu Then
            Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(Grd.SelectedID("ID_SkladKarta"))
        Else
            Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(Grd.SelectedID("ID_Produkt"), iIDSklad)
        End If

    End Sub


    ''' <summary>
    ''' Two Select Case blocks test the same key, and a key matches at most one of them. Exit Sub
    ''' inside a case leaves the whole handler. Errors not caught inside a case go to the shared
    ''' error handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key

                Case "Nový"
                    Add()

                Case "Edit"
                    Edit()
                Case "Odstranit"
                    If iUzavreno Then
                        MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", vbInformation + MsgBoxStyle.OkOnly, Nothing, "")
                        Exit Sub
                    End If

                    ' Only supervisors may delete; other users get a message and nothing is
                    ' removed.
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then

                        If MsgboxTranslated("Provést odstranění vybraných položek?", MsgBoxStyle.YesNo, Nothing, "") <> vbYes Then Exit Sub
                        ' DoEvents before and after the cursor change lets the closed message box
                        ' repaint and the wait cursor show before the blocking deletes start.
                        Application.DoEvents()
                        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.WaitCursor)
                        Application.DoEvents()
                        '-- delete record
                        Dim objKmd As New System.Data.SqlClient.SqlCommand
                        Dim i As Integer
                        objKmd.Connection = Core.NETCore.Database.Connection
                        ' Each selected row is deleted by its own statement. The command is
                        ' reused, so Parameters.Clear is needed or a second @ID would be added.
                        ' Rows deleted before a failure stay deleted; the error is reported and the list reloaded.
                        Try
                            ' The selection is read while deleting. This is stable because the
                            ' grid is reloaded only after the loop.
                            For i = 0 To Grd.Selected.Rows.Count - 1
                                objKmd.CommandText = "DELETE    " & _
                                                     " INVENTURA_SkladAC " & _
                                                     " WHERE  INVENTURA_SkladAC.ID= @ID"
                                objKmd.Parameters.Clear()
                                ' The key is taken from the hidden ID column of each selected row
                                ' and passed as a parameter.
                                objKmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
                                objKmd.ExecuteNonQuery()

                            Next i
                        Catch exDel As Exception
                            Core.NETCore.UI.ErrorHandler.HandleErr(exDel, System.Reflection.MethodInfo.GetCurrentMethod())
                        Finally
                            Core.NETCore.Database.Close(objKmd)
                            Me.Cursor = System.Windows.Forms.Cursors.Default
                            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.Default)
                        End Try
                        ' The reload runs whether or not a delete failed, so the grid shows
                        ' exactly what remains.
                        Nacist()
                    Else
                        MsgboxTranslated("K odstranění položek musíte být členem skupiny supervisor.", vbInformation + MsgBoxStyle.OkOnly, Nothing, "")
                    End If


                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)


                Case "Aktualizovat"
                    Nacist()

                ' Copies each stock card's current FIFO price into this inventory's card rows.
                ' Rows with ID_SkladKarta > 0 are card rows; group rows hold -1 and would never
                ' match, which is why group mode is refused below.
                Case "Ocenit"
                    If iUzavreno Then
                        MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", vbInformation + MsgBoxStyle.OkOnly, Nothing, "")
                        Exit Sub
                    End If

                    If Not NaSkupinu Then

                        If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then

                            If MsgboxTranslated("Provést přecenění podle aktuální skladové ceny?", MsgBoxStyle.YesNo, Nothing, "") <> vbYes Then Exit Sub
                            Application.DoEvents()
                            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.WaitCursor)
                            Application.DoEvents()

                            Dim Cm As New System.Data.SqlClient.SqlCommand("UPDATE     INVENTURA_SkladAC " & _
                                                                        "SET        INVENTURA_SkladAC.Cena_MJ_Skladova = SKLAD_Karty.FIFO_Cena " & _
                                                                        "FROM       INVENTURA_SkladAC " & _
                                                                        "           Join " & _
                                                                        "	        SKLAD_Karty ON INVENTURA_SkladAC.ID_SkladKarta = SKLAD_Karty.ID " & _
                                                                        "WHERE      INVENTURA_SkladAC.ID_Inventura = " & iIDInventura & " AND INVENTURA_SkladAC.ID_SkladKarta > 0 " _
                                                                        , Core.NETCore.Database.Connection)
                            ' SqlCommand.CommandTimeout is measured in seconds.
                            Cm.CommandTimeout = 600000

                            Try
                                ' There is no Catch here: a failure restores the cursors in
                                ' Finally and then reaches the outer handler, which skips the
                                ' reload.
                                Cm.ExecuteNonQuery()
                            Finally
                                Core.NETCore.Database.Close(Cm)
                                Me.Cursor = System.Windows.Forms.Cursors.Default
                                Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.Default)
                            End Try

                            Nacist()

                        Else
                            MsgboxTranslated("K ocenění položke musíte být členem skupiny supervisor.", vbInformation + MsgBoxStyle.OkOnly, Nothing, "")
                        End If

                    Else
                        MsgboxTranslated("Automatické ocenění není možné v režimu inventury na skupiny (pouze v režimu na dodavatele).", vbInformation + MsgBoxStyle.OkOnly, Nothing, "")
                    End If


            End Select

            ' Handles keys that the first Select Case does not.
            Select Case e.Tool.Key


                Case "mnRefreshStavSkladu"
                    If iUzavreno Then
                        MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", vbInformation + MsgBoxStyle.OkOnly, Nothing, "")
                        Exit Sub
                    End If
                    ' Regeneration replaces every row of this inventory, so the user must confirm
                    ' it first.
                    If MsgboxTranslated("Opravdu provést aktualizace uzávěrky skladu?", vbQuestion + MsgBoxStyle.YesNo, Nothing, "") <> vbYes Then Exit Sub
                    AktulizovatStavSkladu()

            End Select


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the inventory's snapshot from the warehouse's current stock cards. It reads the
    ''' inventory's Condition text, deletes the old rows, then inserts card rows or group rows
    ''' depending on NaSkupinu, and reloads the grid. Only cards that have a product, belong to
    ''' iIDSklad and have a nonzero MJ_FIFO are taken.
    ''' </summary>
    Private Sub AktulizovatStavSkladu()

        Dim objKmd As New System.Data.SqlClient.SqlCommand


        objKmd.Connection = Core.NETCore.Database.Connection

        Try

            Dim strKdy As String = ""

            objKmd.CommandText = "SELECT Condition FROM  INVENTURA with (nolock) WHERE ID=" & iIDInventura
            ' Concatenating with "" turns a NULL or missing Condition into an empty string. The
            ' text is appended as-is after the WHERE conditions, so it must be empty or a valid
            ' continuation starting with AND.
            strKdy = Trim(objKmd.ExecuteScalar() & "")

            ' Delete and insert run as separate commands. If the insert fails, the inventory keeps
            ' no rows until it is regenerated, and earlier edits or deletions in the grid are
            ' always discarded.
            objKmd.CommandText = "DELETE  INVENTURA_SkladAC WHERE ID_Inventura=" & iIDInventura
            objKmd.ExecuteNonQuery()

            If Not NaSkupinu Then

                ' One row per card. The ID is the current maximum ID + 1 + card ID; with a maximum
                ' of 500 and card 42 the row gets 543, so cards in one insert get distinct IDs.
                ' ID_Produkt is the product's parent group, and the price is FIFO_Cena with NULL
                ' taken as 0.
                objKmd.CommandText = "INSERT INTO INVENTURA_SkladAC " & _
                                     "           ( " & _
                                     "                        ID, " & _
                                     "           ID_Inventura, " & _
                                     "           ID_Produkt, " & _
                                     "           ID_Podprodukt, " & _
                                     "           ID_SkladKarta , " & _
                                     "           Mnozstvi, " & _
                                     "           Datum,  " & _
                                     "           Cena_MJ_Skladova" & _
                                     "           ) " & _
                                     "SELECT " & _
                                     "           (SELECT isnull(MAX(ID),0) as ID FROM INVENTURA_SkladAC) + 1 + SKLAD_Karty.ID as ID, " & _
                                     "           " & iIDInventura & " as ID_Inventura, " & _
                                     "           SKLAD_Produkty.ID_Parent as ID_Produkt, " & _
                                     "           SKLAD_Karty.ID_Produkt as ID_Podprodukt, " & _
                                     "           SKLAD_KArty.ID as ID_SkladKarta, " & _
                                     "           isnull(SKLAD_Karty.MJ_FIFO,0) as Mnozstvi, " & _
                                     "           GetDate(), " & _
                                     "           isnull(SKLAD_Karty.FIFO_Cena,0.0)  " & _
                                     "FROM 	 SKLAD_Karty " & _
                                     "           LEFT JOIN " & _
                                     "           SKLAD_Produkty ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " & _
                                     "           LEFT JOIN " & _
                                     "           SKLAD_Produkty Skupiny ON SKLAD_Produkty.ID_Parent=Skupiny.ID " & _
                                     "WHERE 	    isnull(SKLAD_Karty.ID_Produkt,0)>0 AND ID_Sklad=" & iIDSklad & " AND isnull(SKLAD_Karty.MJ_FIFO,0)<>0 " & strKdy

                objKmd.ExecuteNonQuery()

            Else

                ' The inner query numbers all cards (max + ROW_NUMBER) and the outer query folds
                ' them per group ID_Produkt, keeping the largest of those IDs. The price is the
                ' quantity-weighted FIFO price: 2 pcs at 10 and 3 pcs at 20 give (20 + 60) / 5 =
                ' 16. A group whose quantities sum to zero gets the price 0.
                objKmd.CommandText = "INSERT INTO INVENTURA_SkladAC " & _
                                     "           ( " & _
                                     "                        ID, " & _
                                     "           ID_Inventura, " & _
                                     "           ID_Produkt, " & _
                                     "           ID_Podprodukt, " & _
                                     "           ID_SkladKarta , " & _
                                     "           Mnozstvi, " & _
                                     "           Datum,  " & _
                                     "           Cena_MJ_Skladova" & _
                                     "           ) " & _
                                     "SELECT " & _
                                     "					max(ID), " & _
                                     "					" & iIDInventura & " as ID_Inventura, " & _
                                     "					ID_Produkt, " & _
                                     "					-1, " & _
                                     "					-1, " & _
                                     "					sum(isnull(Mnozstvi,0.00)) as Mnozstvi, " & _
                                     "					GetDate(), " & _
                                     "					isnull(sum(isnull(Mnozstvi,0.0) * isnull(FIFO_Cena,0.0))/NULLIF(SUM(isnull(Mnozstvi,0.0)),0),0.0)  " & _
                                     "FROM			(SELECT		(SELECT isnull(MAX(ID),0) as ID FROM INVENTURA_SkladAC) + radek.ROWID as ID, " & _
                                     "					" & iIDInventura & " as ID_Inventura, " & _
                                     "					SKLAD_Produkty.ID_Parent as ID_Produkt, " & _
                                     "					SKLAD_Karty.ID_Produkt as ID_Podprodukt, " & _
                                     "					SKLAD_KArty.ID as ID_SkladKarta, " & _
                                     "					isnull(SKLAD_Karty.MJ_FIFO,0) as Mnozstvi, " & _
                                     "					GetDate() as Datum, " & _
                                     "					isnull(SKLAD_Karty.FIFO_Cena,0.0)  as FIFO_Cena " & _
                                     "FROM 	    SKLAD_Karty " & _
                                     "					LEFT JOIN  " & _
                                     "					SKLAD_Produkty ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " & _
                                     "					LEFT JOIN " & _
                                     "					SKLAD_Produkty Skupiny ON SKLAD_Produkty.ID_Parent=Skupiny.ID " & _
                                     "					LEFT JOIN " & _
                                     "					(SELECT ROW_NUMBER() OVER (ORDER BY ID ASC) AS ROWID, ID from SKLAD_Karty) radek ON radek.ID =SKLAD_Karty.ID " & _
                                     "WHERE 		isnull(SKLAD_Karty.ID_Produkt,0)>0 AND " & _
                                     "					ID_Sklad=" & iIDSklad & " AND " & _
                                     "					isnull(SKLAD_Karty.MJ_FIFO,0)<>0  " & strKdy & " " & _
                                     "					) DTBL " & _
                                     "GROUP BY		ID_Produkt "

                ' The -1 written to ID_Podprodukt and ID_SkladKarta leaves group rows without a
                ' product match in the private Nacist and outside the Ocenit filter ID_SkladKarta
                ' > 0.
                objKmd.ExecuteNonQuery()


            End If

            ' The reload sits inside the Try, so it runs only when both commands succeeded.
            Nacist()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(objKmd)
        End Try

    End Sub

    ''' <summary>
    ''' A search reloads from the database, and the private Nacist applies the new filter through
    ''' SQL_GetTextQry.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Re-enables what OnAsyncLoadStart disabled, then sets Edit and Odstranit for the selection
    ''' that exists after loading.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        UltraToolbarsManager1.Enabled = True
        IxlezaCaptionSublist1.Enabled = True
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The toolbar and search panel stay disabled during a load, so no action or new search starts
    ''' until the grid holds the new rows.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        UltraToolbarsManager1.Enabled = False
        IxlezaCaptionSublist1.Enabled = False
    End Sub
End Class
