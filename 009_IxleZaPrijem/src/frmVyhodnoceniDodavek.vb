' Compares what was ordered from one supplier with what was actually received from them, and lets
' the user reorder the shortfall from another supplier. The constructor fills two checkable lists:
' recent supplier orders (NacistObjednavky) and recent received documents and delivery notes
' (NacistDoklady). Each list is limited by its own age trackbar, and the rows for the IDs passed
' in are pre-checked. The "Aktualizovat" toolbar button runs LoadComparation, which totals ordered
' and delivered quantities per product of the checked rows into lstResult. ApplyResultFilter then
' shows rows by the sign of the difference. GenerateOrder turns checked positive differences into
' a new order and closes the checked source orders.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ColumnStyle
Imports Infragistics.Win.UltraWinEditors
Imports System.data.SqlClient
Imports Infragistics.Win.UltraWinScheduler
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Core.NETCore
Public Class frmVyhodnoceniDodavek
    ''' <summary>
    ''' Supplier contact ID. It filters both source queries and is passed to Produkty.Produkt.GetID
    ''' so every result row resolves to this supplier's product.
    ''' </summary>
    Dim iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Document ID whose row in lstDoklady is pre-checked each time that list is reloaded.
    ''' </summary>
    Dim iIDSelectedInvoice As Integer = -1
    ''' <summary>
    ''' Order ID whose row in lstObjednavkyOdecet is pre-checked each time that list is reloaded.
    ''' The constructor always overwrites this initial value.
    ''' </summary>
    Dim iIDSelectedOrder As Integer = 1
    ''' <summary>
    ''' The IDs are stored before the lists load because both loaders compare each row against them
    ''' to decide the initial check state. The view combo is filled first so ApplyResultFilter
    ''' always finds a selected item.
    ''' </summary>
    Sub New(ByVal IDDodavatel As Integer, ByVal IDSelectedInvoice As Integer, ByVal IDSelectedOrder As Integer)
        InitializeComponent()
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        iIDDodavatel = IDDodavatel
        iIDSelectedInvoice = IDSelectedInvoice
        iIDSelectedOrder = IDSelectedOrder
        LoadResultViewTypes()
        NacistDoklady()
        NacistObjednavky()
    End Sub
    ''' <summary>
    ''' Rebuilds the order list from the database. The list is cleared, so user checks are lost and
    ''' only iIDSelectedOrder is re-checked. It runs on construction and again when the
    ''' closed-orders checkbox or the order-age trackbar changes.
    ''' </summary>
    Private Sub NacistObjednavky()
        ' DoEvents around the cursor change lets the wait cursor paint before the blocking query
        ' runs on the UI thread.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            lstObjednavkyOdecet.Items.Clear()
            lstObjednavkyOdecet.BeginUpdate()
            ' Orders of ID_Typ 2 for the supplier, newer than the trackbar's day count, each with
            ' its item count from a grouped subquery. Unchecked chkViewClosedOrders adds a filter
            ' for open orders only. Users without ZobrazitVsechnaStrediska are limited to the
            ' session's centre.
            Dim cmd As New SqlClient.SqlCommand(
                                               "SELECT     ID, " & _
                                               "            isnull(Je_Vyrizeno,0) as Je_Vyrizeno , " & _
                                               "            CASE WHEN LEN(OBJEDNAVKY.Poznamka) > 0 THEN Cislo_Objednavky + ' (' + OBJEDNAVKY.Poznamka +')' ELSE Cislo_Objednavky END as Cislo_Objednavky," & _
                                               "            Datum," & _
                                               "            Datum_Odeslani," & _
                                               "            OBJEDNAVKY_Polozky.Pocet," & _
                                               "            Skupina_Objednavek " & _
                                               "FROM       OBJEDNAVKY " & _
                                               "           LEFT JOIN " & _
                                               "           (SELECT Count(ID) as Pocet, ID_Objednavka FROM OBJEDNAVKY_Polozky with (nolock) GROUP BY ID_Objednavka) OBJEDNAVKY_Polozky " & _
                                               "           ON OBJEDNAVKY.ID=OBJEDNAVKY_Polozky.ID_Objednavka" & _
                                               " WHERE      ID_Kontakt=@IDDodavatel AND " & _
                                               "           ID_Typ=2 " & _
                                               "           AND OBJEDNAVKY.Datum>Dateadd(Day,@Dni,GetDate()) " & _
                                               "           " & IIf(chkViewClosedOrders.Checked, "", " AND isnull(Je_Vyrizeno,0)=0  ") & _
                                               " " & _
                                               "           " & IIf(Not Users.User.ZobrazitVsechnaStrediska, " AND OBJEDNAVKY.ID_Stredisko=@IDStredisko", "") & _
                                               " " & _
                                               "ORDER BY   Datum Desc   " & _
                                               " ", Database.Connection)
            cmd.Parameters.AddWithValue("@IDDodavatel", iIDDodavatel)
            ' The trackbar value is negated so DATEADD moves back in time. For example, 30 gives
            ' DATEADD(Day,-30,GETDATE()), which keeps orders from the last 30 days.
            cmd.Parameters.AddWithValue("@Dni", tbStari_Objednavky.Value * -1)
            ' Added unconditionally. The SQL only references it when the centre filter was
            ' concatenated in.
            cmd.Parameters.AddWithValue("@IDStredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            Dim rd As SqlDataReader = cmd.ExecuteReader
            Dim Item As UltraListViewItem
            Do While rd.Read
                ' The row key is the order ID as text. LoadComparation and GenerateOrder later
                ' read it back from CheckedItems(i).Key.
                Item = New UltraListViewItem(rd.Item("ID").ToString)
                lstObjednavkyOdecet.Items.Add(Item)
                Item.Value = Trim(rd.Item("Cislo_Objednavky") & "")
                If Val(rd.Item("ID") & "") = iIDSelectedOrder Then
                    Item.CheckState = CheckState.Checked
                End If
                ' Closed orders are still listed when chkViewClosedOrders is on, but they are
                ' greyed out.
                If Val(rd.Item("Je_Vyrizeno") & "") = 1 Then
                    Item.Appearance.ForeColor = Color.Gray
                End If
                Item.SubItems(1).Value = Database.cStringDate(rd.Item("Datum"), "dd.MM.yyyy HH:mm", "<není>")
                Item.SubItems(2).Value = Database.cStringDate(rd.Item("Datum_Odeslani"), "dd.MM.yyyy HH:mm", "<není>")
                ' Pocet comes from a LEFT JOIN, so an order with no items yields NULL, and
                ' appending "" before Val gives 0.
                Item.SubItems(3).Value = Val(rd.Item("Pocet") & "")
                Item.SubItems(4).Value = Trim(rd.Item("Skupina_Objednavek") & "")
                ' Buckets the order into "1H" through "5H" for today down to four days ago, else
                ' "OLD". The test needs the same year and month, so with today the 15th, an order
                ' on the 13th matches Now.Day - 2 and goes to "3H". With today the 2nd, an order
                ' from the previous month's last day lands in "OLD".
                If Year(rd.Item("Datum")) = Now.Year And Month(rd.Item("Datum")) = Now.Month And DateAndTime.Day(rd.Item("Datum")) = Now.Day Then
                    Item.Group = lstObjednavkyOdecet.Groups("1H")
                ElseIf Year(rd.Item("Datum")) = Now.Year And Month(rd.Item("Datum")) = Now.Month And DateAndTime.Day(rd.Item("Datum")) = Now.Day - 1 Then
                    Item.Group = lstObjednavkyOdecet.Groups("2H")
                ElseIf Year(rd.Item("Datum")) = Now.Year And Month(rd.Item("Datum")) = Now.Month And DateAndTime.Day(rd.Item("Datum")) = Now.Day - 2 Then
                    Item.Group = lstObjednavkyOdecet.Groups("3H")
                ElseIf Year(rd.Item("Datum")) = Now.Year And Month(rd.Item("Datum")) = Now.Month And DateAndTime.Day(rd.Item("Datum")) = Now.Day - 3 Then
                    Item.Group = lstObjednavkyOdecet.Groups("4H")
                ElseIf Year(rd.Item("Datum")) = Now.Year And Month(rd.Item("Datum")) = Now.Month And DateAndTime.Day(rd.Item("Datum")) = Now.Day - 4 Then
                    Item.Group = lstObjednavkyOdecet.Groups("5H")
                Else
                    Item.Group = lstObjednavkyOdecet.Groups("OLD")
                End If
            Loop
            Database.Close(rd, cmd)
        Catch ex As Exception
            ' Errors go to the shared handler. Finally still ends the list update and refreshes
            ' the day labels, and the cursor is restored after the Try block either way.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            lstObjednavkyOdecet.EndUpdate()
            SetDaysButtons()
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Fills the result view combo. Its DataValues "-1", "1", "2" and "0" are the cases
    ''' ApplyResultFilter switches on: all rows, positive difference (not delivered), negative
    ''' difference (not ordered), zero difference.
    ''' </summary>
    Private Sub LoadResultViewTypes()
        With CType(UltraToolbarsManager1.Tools("cboView"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
            .ValueList.ValueListItems.Clear()
            .ValueList.ValueListItems.Add("-1", "<vše>")
            .ValueList.ValueListItems.Add("1", "Nedodané")
            .ValueList.ValueListItems.Add("2", "Neobjednané")
            .ValueList.ValueListItems.Add("0", "V pořádku")
            ' Index 1 is the "Nedodané" entry, so the result list starts by showing only products
            ' still owed by the supplier.
            .SelectedIndex = 1
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the received-document list in the same way as NacistObjednavky. It pre-checks
    ''' iIDSelectedInvoice and uses the document-age trackbar.
    ''' </summary>
    Private Sub NacistDoklady()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            lstDoklady.Items.Clear()
            lstDoklady.BeginUpdate()
            ' UNION of two sources. The first is received documents (ID_TypDokladu 1, kinds 1 or
            ' 6) with item counts grouped by ID_Doklad. The second is VydejkaZboziDoCK delivery
            ' notes, whose items are counted through ID_DodaciList instead. Only the first part
            ' appends the note to the number. The final ORDER BY sorts the combined set.
            Dim cmd As New SqlClient.SqlCommand(
                                        "SELECT     DOKLADY.ID , " & _
                                        "           DOKLADY_CIS_Druhy.Zkratka as DruhDokladu, " & _
                                        "           CASE WHEN Len(isnull(DOKLADY.Poznamka,'')) > 0 THEN DOKLADY.Cislo_Dokladu + ' (' + isnull(DOKLADY.Poznamka,'') + ')' " & _
                                        "  ELSE " & _
                                        "DOKLADY.Cislo_Dokladu END as Cislo_Dokladu , " & _
                                        "           DOKLADY.Cislo_Interni , " & _
                                        "           DOKLADY.Datum , " & _
                                        "           DOKLADY.Datum_Vytvoreni, " & _
                                        "           Polozky.Pocet " & _
                                        "FROM       (SELECT * FROM DOKLADY with (nolock) WHERE ID_DruhDokladu=1 OR ID_DruhDokladu=6 ) DOKLADY " & _
                                        "           LEFT JOIN " & _
                                        "           (SELECT Count(ID) as Pocet, ID_Doklad FROM DOKLADY_Polozky with (nolock)   GROUP BY ID_Doklad) Polozky " & _
                                        "           ON DOKLADY.ID=Polozky.ID_Doklad " & _
                                        "           LEFT JOIN DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID " & _
                                        "WHERE      ID_TypDokladu=1 " & _
                                        "           AND Datum>Dateadd(Day,@Dni,GetDate()) " & _
                                        "           AND DOKLADY.ID_Kontakt=@IDDodavatel " & _
                                        IIf(Not Users.User.ZobrazitVsechnaStrediska, " AND DOKLADY.ID_Stredisko=@IDStredisko", "") & _
                                        "   " & _
                                        "UNION " & _
                                        "SELECT     DOKLADY.ID , " & _
                                        "           DOKLADY_CIS_Druhy.Zkratka as DruhDokladu, " & _
                                        "           DOKLADY.Cislo_Dokladu , " & _
                                        "           DOKLADY.Cislo_Interni , " & _
                                        "           DOKLADY.Datum , " & _
                                        "           DOKLADY.Datum_Vytvoreni, " & _
                                        "           Polozky.Pocet " & _
                                        "FROM       (SELECT * FROM DOKLADY with (nolock) WHERE ID_DruhDokladu=" & Doklady.Vydane.Enums.Druhy.VydejkaZboziDoCK & ") DOKLADY " & _
                                        "           LEFT JOIN " & _
                                        "           (SELECT Count(ID) as Pocet, ID_DodaciList FROM DOKLADY_Polozky with (nolock)   GROUP BY ID_DodaciList) Polozky " & _
                                        "           ON DOKLADY.ID=Polozky.ID_DodaciList " & _
                                        "           LEFT JOIN DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID " & _
                                        "WHERE      ID_TypDokladu=" & Doklady.Vydane.Enums.Typy.DodaciListy & " " & _
                                        "           AND Datum>Dateadd(Day,@Dni,GetDate()) " & _
                                        "           AND DOKLADY.ID_Kontakt=@IDDodavatel " & _
                                        IIf(Not Users.User.ZobrazitVsechnaStrediska, " AND DOKLADY.ID_Stredisko=@IDStredisko", "") & _
                                        " ORDER BY   Datum Desc   " & _
                                        " ", Database.Connection)
            cmd.Parameters.AddWithValue("@IDDodavatel", iIDDodavatel)
            cmd.Parameters.AddWithValue("@Dni", tbStari_Doklady.Value * -1)
            cmd.Parameters.AddWithValue("@IDStredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            Dim rd As SqlDataReader = cmd.ExecuteReader
            Dim Item As UltraListViewItem
            Do While rd.Read
                ' The key is the document ID, whichever part of the UNION the row came from.
                ' LoadComparation re-derives which item column to use from the document's kind.
                Item = New UltraListViewItem(rd.Item("ID").ToString)
                lstDoklady.Items.Add(Item)
                Item.Value = Trim(rd.Item("Cislo_Dokladu") & "")
                If Val(rd.Item("ID") & "") = iIDSelectedInvoice Then
                    Item.CheckState = CheckState.Checked
                End If
                ' Sub-items here are addressed by key, while the order list uses positional
                ' indexes 1 through 4.
                Item.SubItems("druh").Value = rd.Item("DruhDokladu") & ""
                Item.SubItems("datum1").Value = Database.cStringDate(rd.Item("Datum"), "dd.MM.yyyy HH:mm", "<není>")
                Item.SubItems("datum2").Value = Database.cStringDate(rd.Item("Datum_Vytvoreni"), "dd.MM.yyyy HH:mm", "<není>")
                Item.SubItems("polozky").Value = Val(rd.Item("Pocet") & "")
                Item.SubItems("cislointerni").Value = rd.Item("Cislo_Interni") & ""
                ' Same day bucketing as the order list: "1H" is today through "5H" for four days
                ' ago within the current month, and everything else is "OLD".
                If Year(rd.Item("Datum")) = Now.Year And Month(rd.Item("Datum")) = Now.Month And DateAndTime.Day(rd.Item("Datum")) = Now.Day Then
                    Item.Group = lstDoklady.Groups("1H")
                ElseIf Year(rd.Item("Datum")) = Now.Year And Month(rd.Item("Datum")) = Now.Month And DateAndTime.Day(rd.Item("Datum")) = Now.Day - 1 Then
                    Item.Group = lstDoklady.Groups("2H")
                ElseIf Year(rd.Item("Datum")) = Now.Year And Month(rd.Item("Datum")) = Now.Month And DateAndTime.Day(rd.Item("Datum")) = Now.Day - 2 Then
                    Item.Group = lstDoklady.Groups("3H")
                ElseIf Year(rd.Item("Datum")) = Now.Year And Month(rd.Item("Datum")) = Now.Month And DateAndTime.Day(rd.Item("Datum")) = Now.Day - 3 Then
                    Item.Group = lstDoklady.Groups("4H")
                ElseIf Year(rd.Item("Datum")) = Now.Year And Month(rd.Item("Datum")) = Now.Month And DateAndTime.Day(rd.Item("Datum")) = Now.Day - 4 Then
                    Item.Group = lstDoklady.Groups("5H")
                Else
                    Item.Group = lstDoklady.Groups("OLD")
                End If
            Loop
            Database.Close(rd, cmd)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            lstDoklady.EndUpdate()
            SetDaysButtons()
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Builds lstResult from the currently checked orders and documents. Each row is keyed by a
    ''' supplier product ID, so items of one product group from several orders or documents add into
    ''' one row. It only runs from the "Aktualizovat" tool, so checking rows does not refresh the
    ''' result by itself.
    ''' </summary>
    Private Sub LoadComparation()
        ' One command and connection are reused for every query. Each reader is closed before the
        ' next ExecuteReader.
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Dim rd As SqlDataReader = Nothing
        Try
            lstResult.Items.Clear()
            lstResult.BeginUpdate()
            UserInterface.UI.TaskShow(Me, "Vyhodnocení", "Probíhá vsrovnání objednávek a přijatého zboží", "")

            For i As Integer = 0 To lstObjednavkyOdecet.CheckedItems.Count - 1
                ' Quantity still expected from the order: Mnozstvi plus Mnozstvi_Zakaznici minus
                ' Mnozstvi_Odecet, each NULL taken as 0.
                cmd.CommandText = "SELECT ID_Produkt, ID_SkladKarta, isnull(Mnozstvi,0.0) + isnull(Mnozstvi_Zakaznici,0.0) - isnull(Mnozstvi_Odecet,0.0) as Mnozstvi FROM OBJEDNAVKY_Polozky with (nolock) WHERE ID_Objednavka=@ID"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@ID", Val(lstObjednavkyOdecet.CheckedItems(i).Key))
                rd = cmd.ExecuteReader
                Do While rd.Read
                    ' Lines with a non-positive remaining quantity or without a product are
                    ' skipped, so they never create a result row.
                    If Database.cSysnum(rd.Item("Mnozstvi")) > 0 And Val(rd.Item("ID_Produkt") & "") > 0 Then
                        Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(rd.Item("ID_Produkt"))
                        ' The ordered product is reduced to its group and then mapped to this
                        ' supplier's product ID in that group. That ID becomes the row key that
                        ' order and document lines meet on.
                        Dim IDPol As Integer = Produkty.Produkt.GetID(IDSkupina, iIDDodavatel, True)
                        If Not lstResult.Items.Exists(IDPol.ToString) Then
                            Dim Item As New Infragistics.Win.UltraWinListView.UltraListViewItem(IDPol.ToString)
                            lstResult.Items.Add(Item)
                            Item.Value = Produkty.Skupina.KodSkupiny(IDSkupina)
                            Item.SubItems("KodProduktu").Value = Produkty.Produkt.KodProduktu(IDPol)
                            Item.SubItems("Znacka").Value = Produkty.Skupina.Znacka(IDSkupina)
                            Item.SubItems("Nazev").Value = Produkty.Skupina.Nazev(IDSkupina, False, True)
                            Item.SubItems("Objednano").Value = Database.cSysnum(rd.Item("Mnozstvi"))
                            Item.SubItems("Dodano").Value = "0"
                            Item.SubItems("Rozdil").Value = "0"
                            Item.SubItems("IDSkupina").Value = IDSkupina
                            Item.SubItems("IDProdukt").Value = IDPol
                        Else
                            ' Existing row: the ordered quantity accumulates. For example, 10 on
                            ' one order plus 5 on another gives Objednano 15.
                            lstResult.Items(IDPol.ToString).SubItems("Objednano").Value = Database.cSysnum(lstResult.Items(IDPol.ToString).SubItems("Objednano").Value) + Database.cSysnum(rd.Item("Mnozstvi"))
                        End If
                    End If
                Loop
                rd.Close()
            Next

            For i As Integer = 0 To lstDoklady.CheckedItems.Count - 1
                Dim IDDoklad As Integer = Val(lstDoklady.CheckedItems(i).Key)
                ' Delivery notes of kind VydejkaZboziDoCK link their items through ID_DodaciList,
                ' and every other document kind through ID_Doklad. This mirrors the two halves of
                ' the UNION in NacistDoklady.
                Select Case Doklady.UniversalController.Druh(IDDoklad)
                    Case Doklady.Vydane.Enums.Druhy.VydejkaZboziDoCK
                        cmd.CommandText = "SELECT ID_Produkt, ID_SkladKarta, isnull(Mnozstvi_Prijem,0.0) as Mnozstvi FROM DOKLADY_Polozky with (nolock) WHERE ID_DodaciList=@ID"
                    Case Else
                        cmd.CommandText = "SELECT ID_Produkt, ID_SkladKarta, isnull(Mnozstvi_Prijem,0.0) as Mnozstvi FROM DOKLADY_Polozky with (nolock) WHERE ID_Doklad=@ID"
                End Select
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@ID", IDDoklad)

                rd = cmd.ExecuteReader
                Do While rd.Read

                    ' Unlike order lines, received lines are not filtered by quantity sign. A
                    ' product that was delivered but never ordered gets a row with Objednano 0.
                    If Val(rd.Item("ID_Produkt") & "") > 0 Then
                        Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(rd.Item("ID_Produkt"))
                        Dim IDPol As Integer = Produkty.Produkt.GetID(IDSkupina, iIDDodavatel, True)

                        If Not lstResult.Items.Exists(IDPol.ToString) Then
                            Dim Item As New Infragistics.Win.UltraWinListView.UltraListViewItem(IDPol.ToString)
                            lstResult.Items.Add(Item)
                            Item.Value = Produkty.Skupina.KodSkupiny(IDSkupina)
                            Item.SubItems("KodProduktu").Value = Produkty.Produkt.KodProduktu(IDPol)
                            Item.SubItems("Znacka").Value = Produkty.Skupina.Znacka(IDSkupina)
                            Item.SubItems("Nazev").Value = Produkty.Skupina.Nazev(IDSkupina, False, True)
                            Item.SubItems("Objednano").Value = "0"
                            Item.SubItems("Dodano").Value = Database.cSysnum(rd.Item("Mnozstvi"))
                            Item.SubItems("Rozdil").Value = "0"
                            Item.SubItems("IDSkupina").Value = IDSkupina
                            Item.SubItems("IDProdukt").Value = IDPol
                        Else
                            lstResult.Items(IDPol.ToString).SubItems("Dodano").Value = Database.cSysnum(lstResult.Items(IDPol.ToString).SubItems("Dodano").Value) + Database.cSysnum(rd.Item("Mnozstvi"))
                        End If
                    End If
                Loop
                rd.Close()
            Next
            ' Rozdil = Objednano - Dodano. With 15 ordered and 12 received it is 3, shown bold
            ' crimson as undelivered. With 0 ordered and 4 received it is -4, shown bold dark
            ' goldenrod. A zero difference is shown as an empty cell.
            For i As Integer = 0 To lstResult.Items.Count - 1
                lstResult.Items(i).SubItems("Rozdil").Value = Database.cSysnum(lstResult.Items(i).SubItems("Objednano").Value) - Database.cSysnum(lstResult.Items(i).SubItems("Dodano").Value)
                If Database.cSysnum(lstResult.Items(i).SubItems("Rozdil").Value & "") > 0 Then
                    lstResult.Items(i).SubItems("Rozdil").Appearance.FontData.Bold = DefaultableBoolean.True
                    lstResult.Items(i).SubItems("Rozdil").Appearance.ForeColor = Color.Crimson
                ElseIf Database.cSysnum(lstResult.Items(i).SubItems("Rozdil").Value & "") < 0 Then
                    lstResult.Items(i).SubItems("Rozdil").Appearance.FontData.Bold = DefaultableBoolean.True
                    lstResult.Items(i).SubItems("Rozdil").Appearance.ForeColor = Color.DarkGoldenRod
                Else
                    lstResult.Items(i).SubItems("Rozdil").Value = ""
                End If
            Next
            ' Applies the combo's view to the fresh rows and clears all check marks.
            ApplyResultFilter()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Finally closes the command, ends the list update and hides the progress task even if
            ' a query fails.
            Database.Close(cmd)
            lstResult.EndUpdate()
            UserInterface.UI.TaskHide()
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches toolbar buttons. SelectAll and DeselectAll walk every item, including rows hidden
    ''' by the current view.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "AddOrder"
                GenerateOrder()
            Case "SelectAll"
                lstResult.BeginUpdate()
                For Each Item As UltraListViewItem In lstResult.Items
                    Item.CheckState = CheckState.Checked
                Next
                lstResult.EndUpdate()
            Case "DeselectAll"
                lstResult.BeginUpdate()
                For Each Item As UltraListViewItem In lstResult.Items
                    Item.CheckState = CheckState.Unchecked
                Next
                lstResult.EndUpdate()
            Case "Aktualizovat"
                LoadComparation()
        End Select
    End Sub
    ''' <summary>
    ''' Reloading rebuilds the order list, so any manual checks there are replaced by the
    ''' iIDSelectedOrder pre-check.
    ''' </summary>
    Private Sub chkViewClosedOrders_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkViewClosedOrders.CheckedChanged
        NacistObjednavky()
    End Sub
    ''' <summary>
    ''' After a Yes, the user picks the new supplier. A zero or negative ID from the picker ends the
    ''' method without changes.
    ''' </summary>
    Private Sub GenerateOrder()
        If Ixleza.Controls.UI.MsgboxTranslated("Přejete si pro vybrané položky vytvořit objednávku u jiného dodavatele?" & vbNewLine & "Na dodavatele budete dotázáni. Aktuální objednávky budou označeny jako uzavřené .", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            Dim IDKontaktDodavatel As Integer = NETCore.Partneri.Partner.GetNew.List
            If IDKontaktDodavatel > 0 Then
                ' Creates the header of the new order for the chosen supplier. Items are added
                ' only when it returns a positive ID.
                Dim IDOrder As Integer = Objednavky.Dodavatele.Objednavka.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDKontaktDodavatel, -1, 1, "")
                If IDOrder > 0 Then
                    For i As Integer = 0 To lstResult.CheckedItems.Count - 1
                        Dim IDSkupina As Integer = lstResult.CheckedItems(i).SubItems("IDSkupina").Value
                        Dim IDProdukt As Integer = lstResult.CheckedItems(i).SubItems("IDProdukt").Value
                        ' Each product is turned into a stock card ID in the session's warehouse,
                        ' because CreateItem takes that card rather than the product.
                        Dim IDPol As Integer = Warehouse.SkladoveKarty.Karta.GetID(IDProdukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                        Dim Mnozstvi As Double = Database.cSysnum(lstResult.CheckedItems(i).SubItems("Rozdil").Value & "")
                        ' Only shortfalls are reordered. A negative difference (over-delivery)
                        ' adds nothing.
                        If Mnozstvi > 0 Then
                            Objednavky.Dodavatele.Objednavka.CreateItem(IDKontaktDodavatel, IDOrder, IDSkupina, IDPol, Mnozstvi)
                        End If
                    Next
                    Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me, IDOrder)
                End If
                ' Marks every checked source order as closed. This runs whenever a supplier was
                ' chosen, even when no new order ID came back, and the order list itself is not
                ' reloaded here.
                For i As Integer = 0 To lstObjednavkyOdecet.CheckedItems.Count - 1
                    Objednavky.Dodavatele.Objednavka.Uzavreno(lstObjednavkyOdecet.CheckedItems(i).Key) = True
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reloads the orders for the new age. The label update here repeats what the reload's Finally
    ''' already did.
    ''' </summary>
    Private Sub tbStari_Objednavky_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tbStari_Objednavky.ValueChanged
        NacistObjednavky()
        SetDaysButtons()
    End Sub
    Private Sub tbStari_Doklady_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tbStari_Doklady.ValueChanged
        NacistDoklady()
        SetDaysButtons()
    End Sub
    ''' <summary>
    ''' Shows each trackbar's current value as a day count, for example "30 (dny)".
    ''' </summary>
    Private Sub SetDaysButtons()
        lblDnyDoklady.Text = tbStari_Doklady.Value & " (dny)"
        lblDnyObjednavky.Text = tbStari_Objednavky.Value & " (dny)"
    End Sub
    ''' <summary>
    ''' Changing the view only re-filters the existing result rows. It does not re-query.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolValueChanged(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles UltraToolbarsManager1.ToolValueChanged
        Select Case e.Tool.Key
            Case "cboView"
                ApplyResultFilter()
        End Select
    End Sub
    ''' <summary>
    ''' Shows or hides each result row by the sign of Rozdil for the selected view, then unchecks
    ''' it. Because of this, GenerateOrder only sees rows the user checks after the view was last
    ''' applied.
    ''' </summary>
    Private Sub ApplyResultFilter()
        For Each Item As UltraListViewItem In lstResult.Items
            ' The selected DataValue is re-read for each item, and its values match those added in
            ' LoadResultViewTypes.
            Select Case CType(CType(UltraToolbarsManager1.Tools("cboView"), ComboBoxTool).SelectedItem, ValueListItem).DataValue.ToString
                Case "-1"
                    Item.Visible = True
                Case "0"
                    If Database.cSysnum(Item.SubItems("Rozdil").Value & "") = 0 Then
                        Item.Visible = True
                    Else
                        Item.Visible = False
                    End If
                Case "1"
                    If Database.cSysnum(Item.SubItems("Rozdil").Value & "") > 0 Then
                        Item.Visible = True
                    Else
                        Item.Visible = False
                    End If
                Case "2"
                    If Database.cSysnum(Item.SubItems("Rozdil").Value & "") < 0 Then
                        Item.Visible = True
                    Else
                        Item.Visible = False
                    End If
            End Select
            Item.CheckState = CheckState.Unchecked
        Next
        ' Ends the update that LoadComparation began. When called from the view combo, no update
        ' was begun first.
        lstResult.EndUpdate()
    End Sub
    ''' <summary>
    ''' The item key is the order ID, so a double-click opens that supplier order.
    ''' </summary>
    Private Sub lstObjednavkyOdecet_ItemDoubleClick(sender As Object, e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstObjednavkyOdecet.ItemDoubleClick
        Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me, Val(e.Item.Key & ""))
    End Sub
    ''' <summary>
    ''' Opens the row's document by ID through the received-document interface, for rows from either
    ''' part of the UNION.
    ''' </summary>
    Private Sub lstDoklady_ItemDoubleClick(sender As Object, e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstDoklady.ItemDoubleClick
        Doklady.Prijate.Doklad.GetNew.Open(Val(e.Item.Key & ""))
    End Sub
    Private Sub lblDnyDoklady_Click(sender As System.Object, e As System.EventArgs) Handles lblDnyDoklady.Click

    End Sub
    Private Sub UltraLabel4_Click(sender As System.Object, e As System.EventArgs) Handles UltraLabel4.Click

    End Sub
End Class
