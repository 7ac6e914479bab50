' Drives a grid of order item rows and the panels around it: loading the grid toggles the panel
' and toolbar, and changing the selection refreshes the order header labels, the contact alerts
' and the item sublist. After each asynchronous load, data rows are hidden by available quantity
' and partner filter, and then group-by rows left with no visible children are hidden recursively.
' Selection events are filtered by a key built from the selected item IDs, so the same selection
' does not reload the side panels twice. Helpers write item quantities and prices with direct SQL.
' VytvoritPrevodMeziPobockami builds a warehouse transfer from the selected rows.
Imports Core.NETCore
Imports Core.NETCore.Objednavky
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class FrmVydejObjednavek
  Inherits Ixleza.Controls.IForm

  'Inicializace Autofinisheru

  Private Sub PrintZakaznik_UpdateObjednavkaPolozka(ByVal IDPolozka As Integer, ByVal Pocet As Double, ByVal Vychystano As Boolean)
    Dim cmd_upd As New SqlClient.SqlCommand
    Try
      ' A zero Pocet writes NULL, not 0, into Mnozstvi_Odecet, and Vychystano is stored as 1 or 0;
      ' values are joined into the SQL text, with cSQLnum formatting the double.
      cmd_upd.CommandText = "UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Odecet=" & IIf(Pocet = 0, "NULL", Database.cSQLnum(Pocet)) & ", Vychystano=" & IIf(Vychystano, 1, 0) & " WHERE ID=" & IDPolozka
      cmd_upd.Connection = Database.Connection
      cmd_upd.ExecuteNonQuery()
    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
    Finally
      ' Runs in Finally, so the command is released on failure too.
      Database.Close(cmd_upd)
    End Try
  End Sub

  Private Sub UpdateItemIDProduct(ByVal IDItem As Integer, ByVal IDProdukt As Integer, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal Mnozstvi As Double)
    Try
      ' The price is looked up by partner, recipient and product; its list, sale and total
      ' discount parts fill the columns below.
      Dim Cena As InterfaceDefinition.RALMETEC.CatalogItemPrice = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(IDPartner, IDPrijemce, IDProdukt, False)

      ' Totals are unit prices times Mnozstvi and the discount amount is their difference: list
      ' 100, sale 80, quantity 3 gives 300, 240 and Sleva_Castka 60.
      Dim cmd2 As New SqlClient.SqlCommand(
      "UPDATE     OBJEDNAVKY_Polozky SET            ID_Produkt=" & IDProdukt & ",                    Cena_MJ=" & Database.cSQLnum(Cena.CenaPultova) & ",                    Cena_Celkem=" & Database.cSQLnum(Cena.CenaPultova * Mnozstvi) & ",                    Cena_MJ_PoSleve=" & Database.cSQLnum(Cena.CenaProdejni) & ",                    Cena_Celkem_PoSleve=" & Database.cSQLnum(Cena.CenaProdejni * Mnozstvi) & ",                    Sleva_Procenta=" & Database.cSQLnum(Cena.RabatCelkem) & ",                    Sleva_Castka=" & Database.cSQLnum(Cena.CenaPultova * Mnozstvi - Cena.CenaProdejni * Mnozstvi) & " WHERE        ID=" & IDItem, Database.Connection)
      cmd2.ExecuteNonQuery() : Database.Close(cmd2)

    Catch ex As Exception
      ' Errors are reported through the handler and not rethrown, so the caller gets no failure
      ' signal.
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
    End Try
  End Sub

  ''' <summary>
  ''' Returns True only after the transfer is created and opened; a failed status check, a missing
  ''' warehouse or an exception gives False.
  ''' </summary>
  Private Function VytvoritPrevodMeziPobockami() As Boolean
    Try
      ' Every selected row must have AvailState 1 before anything is written.
      If ValidateItemsRealizationStatus() = False Then
        Ixleza.Controls.UI.MsgboxTranslated("Některé z označených položek nejsou připraveny k realizaci. Převod nelze provést.", MsgBoxStyle.Exclamation, Nothing, "")
        Return False
      End If

      Dim spolecnosVe As Integer = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
      ' The target warehouse comes from the first selected row alone, and every row goes into the
      ' same transfer.
      Dim spolecnosDo As Integer = Val(Grd.Selected.Rows(0).Cells("ID_SkladZdroj").Value & "")

      ' Both warehouse IDs must be positive; otherwise the Else branch says which one is missing.
      If spolecnosDo > 0 And spolecnosVe > 0 Then
        Dim newTR As Integer = Warehouse.Transfer.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, spolecnosVe, spolecnosDo, "Automatizovaný převod z realizace objednávek")
        ' objZprac maps ID_Polozka to the moved quantity; when two rows share an item, only the
        ' first row's quantity is kept.
        Dim objZprac As New SortedList(Of Integer, Double)
        Dim ItemIDs As New List(Of Integer)
        For i = 0 To Grd.Selected.Rows.Count - 1
          Dim ItemIDProduct As Integer = CInt(Grd.Selected.Rows(i).Cells("ID_Produkt").Value)
          Dim IDSkartaDo, IDSkartaVe As Integer
          ' Card IDs are fetched for the product in both warehouses, passing True each time.
          IDSkartaVe = Warehouse.SkladoveKarty.Karta.GetID(ItemIDProduct, spolecnosVe, True)
          IDSkartaDo = Warehouse.SkladoveKarty.Karta.GetID(ItemIDProduct, spolecnosDo, True)
          Dim Objednano As Double = Database.cSysnum(Grd.Selected.Rows(i).Cells("Mnozstvi_Objednano").Value & "")
          Dim MjSklad As Double = Warehouse.SkladoveKarty.Karta.MJZustatek(ItemIDProduct, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad).MJSkladem
          ' Moves the smaller of ordered and stocked quantity: ordered 10 with 4 in stock moves 4.
          Dim Pohyb As Double = IIf(Objednano > MjSklad, MjSklad, Objednano)
          Dim new_IDPohyb As Integer = Warehouse.Transfer.CreateItemWithNoMove(newTR, IDSkartaVe, IDSkartaDo, Pohyb, "Automatizovaný převod z realizace objednávek", CInt(Grd.Selected.Rows(i).Cells("ID").Value))
          ' A positive returned ID means the item was created, and only then is its quantity
          ' queued for the order.
          If new_IDPohyb > 0 Then
            If objZprac.ContainsKey(Grd.Selected.Rows(i).Cells("ID_Polozka").Value) = False Then objZprac.Add(Grd.Selected.Rows(i).Cells("ID_Polozka").Value, Pohyb)
          End If
          If ItemIDs.Contains(Grd.Selected.Rows(i).Cells("ID").Value) = False Then ItemIDs.Add(Grd.Selected.Rows(i).Cells("ID").Value)
        Next
        ' Delivered quantities are added to order items only when the one-phase move-out succeeds.
        If Warehouse.Transfer.OnePhaseMoveOut(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, newTR, Core.NETCore.Enums.MoveType.PovodneZbozi, Warehouse.Prevod.MultiKoneckDokladu.PovodneZbozi, spolecnosVe, spolecnosVe) Then
          'Už při finalizaci převodu se aktualizuje u objednávky množství dodáno
          For Each IDPolozka As Integer In objZprac.Keys
            Odberatele.Polozka.AddMJDodano(IDPolozka, objZprac(IDPolozka))
          Next
        End If
        Dim ID_OrderStrediskoZdroj As Integer = CInt(Grd.Selected.Rows(0).Cells("ID_StrediskoZdroj").Value)
        ' The message goes to the first row's ID_StrediskoZdroj whether or not the move-out
        ' succeeded.
        Communicator.Controller.SendMessageToBranch("Mezipobočková objednávka expedována", ID_OrderStrediskoZdroj, Communicator.Enums.MessagePriority.Normal, Communicator.Enums.MessageType.Objednavka, False)
        Warehouse.Transfer.GetNew.Open(newTR)
        Return True
      Else
        If spolecnosDo < 1 Then
          Ixleza.Controls.UI.MsgboxTranslated("Není nastaven cílový sklad převodu.", MsgBoxStyle.Exclamation, Nothing, "")
          Return False
        End If
        If spolecnosVe < 1 Then
          Ixleza.Controls.UI.MsgboxTranslated("Není nastaven zdrojový sklad převodu. Doklad pravděpodobně není naskladněn.", MsgBoxStyle.Exclamation, Nothing, "")
          Return False
        End If
      End If

    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Val of an empty cell gives 0, so a row with no state fails; with no rows selected the result
  ''' is True.
  ''' </summary>
  Private Function ValidateItemsRealizationStatus() As Boolean
    For i = 0 To Grd.Selected.Rows.Count - 1
      Dim AvState As Integer = Val(Grd.Selected.Rows(i).Cells("AvailState").Value & "")
      If AvState <> 1 Then
        Return False
      End If
    Next
    Return True
  End Function

  ''' <summary>
  ''' Two queries share one command: the order header, then counts from the release table.
  ''' </summary>
  Private Sub ObjednavkaInfo(ByVal ID As Integer)
    Dim sqlNcelkem As New SqlClient.SqlCommand
    Dim rdrNcelkem As SqlClient.SqlDataReader = Nothing
    sqlNcelkem.Connection = Database.Connection
    Try

      sqlNcelkem.CommandText = "SELECT Cislo_Objednavky,Datum,ID_Uzivatel,Odeslani, Poznamka, isnull(Orders_StoreBO,0) as Orders_StoreBO FROM OBJEDNAVKY with (nolock) left join System_Kontakty with(nolock) on System_Kontakty.id = OBJEDNAVKY.ID_Kontakt   where OBJEDNAVKY.ID = " & ID

      rdrNcelkem = sqlNcelkem.ExecuteReader
      ' When no order matches, for example for ID -1, the header labels are cleared.
      If rdrNcelkem.Read = True Then
        LblCislo.Text = Trim(rdrNcelkem("Cislo_Objednavky") & "")
        LblDatum.Text = Trim(rdrNcelkem("Datum") & "")
        LblZavedl.Text = Users.User.JmenoUzivatele(CInt(Val(rdrNcelkem("ID_Uzivatel") & "")), "")

        Dim Typ As Double
        ' Odeslani 1 shows immediate dispatch; any other value, including NULL (which Val reads as
        ' 0), shows complete-only.
        Typ = Val(rdrNcelkem("Odeslani") & "")

        If Typ = 1 Then
          LblZpusob.Text = "Expedovat ihned"
        Else
          LblZpusob.Text = "Expedovat pouze kompletní"
        End If

        LblPoznamka.Text = Trim(rdrNcelkem("Poznamka") & "")

        ' ISNULL in the query turns a missing value into 0, which shows NE.
        If Trim(rdrNcelkem("Orders_StoreBO") & "") = "1" Then
          txtBackOrder.Text = "ANO"
        Else
          txtBackOrder.Text = "NE"
        End If

      Else
        LblCislo.Text = ""
        LblDatum.Text = ""
        LblZavedl.Text = ""
        LblZpusob.Text = ""
        LblPoznamka.Text = ""
        txtBackOrder.Text = "-"
      End If
      ' The reader must be closed before the command runs its second query.
      rdrNcelkem.Close()

      ' Counts release rows with an item, rows whose ORIGQTY equals MNOZSTVI, and rows where the
      ' two differ: pairs 5/5, 5/3 and NULL/2 give 3, 1 and 1.
      sqlNcelkem.CommandText = " select count(idPolozka) expedovano , count(potvrzene.id) as potvrzene, count(castecne.id) as castecne     from OBJEDNAVKY_POLOZKY_RELEASE orig  left join (select id from OBJEDNAVKY_POLOZKY_RELEASE where ORIGQTY = MNOZSTVI ) potvrzene on potvrzene.id = orig.id  left join (select id from OBJEDNAVKY_POLOZKY_RELEASE where  ORIGQTY is not null and ORIGQTY <> MNOZSTVI ) castecne on castecne.id = orig.id  where IDOBJEDNAVKA = " & ID

      rdrNcelkem = sqlNcelkem.ExecuteReader
      If rdrNcelkem.Read Then
        txtExpedovano.Text = Trim(rdrNcelkem("expedovano"))
        txtCastecne.Text = Trim(rdrNcelkem("castecne"))
        Me.txtPotvrzeno.Text = Trim(rdrNcelkem("potvrzene"))
      Else
        Me.txtExpedovano.Text = "-"
        Me.txtCastecne.Text = "-"
        Me.txtPotvrzeno.Text = "-"
      End If

      rdrNcelkem.Close()

    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
    Finally
      ' Closes the reader and command even when a query fails.
      Database.Close(rdrNcelkem, sqlNcelkem)
    End Try
  End Sub

#Region "Iniciální seznam"
  Private Sub Grd_OnEdit() Handles Grd.OnEdit
    Odberatele.Objednavka.GetInterface.Open(Grd.SelectedID)
  End Sub

  ''' <summary>
  ''' Records whether customer or order number grouping is active; rows grouped by other columns
  ''' leave both flags unchanged.
  ''' </summary>
  Private Sub Grd_InitializeGroupByRow(sender As Object, e As InitializeGroupByRowEventArgs) Handles Grd.InitializeGroupByRow
    Try
      Dim cellHidden As Boolean = e.Row.Column.Hidden
      If e.Row.Column.Key = "Odberatel" And e.Row.Column.IsGroupByColumn = True Then
        GrouByOdberatel = True
      ElseIf e.Row.Column.Key = "Odberatel" Then
        GrouByOdberatel = False
      End If

      If e.Row.Column.Key = "Cislo_Objednavky" And e.Row.Column.IsGroupByColumn = True Then
        GroupByObednavka = True
      ElseIf e.Row.Column.Key = "Cislo_Objednavky" Then
        GroupByObednavka = False
      End If

      ' Only customer group rows get this styling and are made read-only; errors are swallowed by
      ' the empty Catch.
      If e.Row.Column.Key = "Odberatel" Then
        e.Row.Height = 20
        e.Row.Appearance.FontData.SizeInPoints = 10
        e.Row.Appearance.FontData.Bold = DefaultableBoolean.False
        e.Row.Appearance.TextVAlign = VAlign.Middle
        e.Row.Appearance.BorderColor = Color.Orange

        e.Row.Appearance.ForeColor = Color.Black
        e.Row.Appearance.BackColor = Color.Gold
        e.Row.Appearance.BackColor2 = Color.Orange
        e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        For Each vals As SummaryValue In e.Row.Rows.SummaryValues
          vals.Appearance.ForeColor = Color.Black
          vals.Appearance.FontData.SizeInPoints = 9
        Next
      End If
    Catch

    End Try
  End Sub

#Region "Načítání seznamu"
  ' Nečeká se na asynchronní načtení
  Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
    ' Panel and toolbar stay disabled until OnAsyncLoadEnd re-enables them.
    Panel4.Enabled = False
    UltraToolbarsManager1.Enabled = False
  End Sub

  Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
    Dim viewall As Boolean = True

    Panel4.Enabled = True
    UltraToolbarsManager1.Enabled = True

    ' Rows are hidden first so that expanding or collapsing and the button state reflect the
    ' filtered grid.
    SetHiddenRows()
    Dim isViewExpanded As Boolean = CType(UltraToolbarsManager1.Tools("ViewExpanded"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
    ' viewall is always True, so the second branch runs exactly when ViewExpanded is checked.
    If isViewExpanded = False Then
      Grd.Rows.CollapseAll(False)
    ElseIf isViewExpanded = viewall Then
      Grd.Rows.ExpandAll(False)
    End If

    Set_Tlacitka()
  End Sub

  Private Sub SetHiddenRows()
    Try ' Pokud zavolá uživatel akci refresh, pravděpodobně nebude validní grid (exception).
      Grd.BeginUpdate()
      ' Rows with no available quantity are hidden only while ViewAll is unchecked.
      Dim hide_empty_orders As Boolean = IIf(Not CType(Me.UltraToolbarsManager1.Tools("ViewAll"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked, True, False)
      For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In Grd.Rows.GetAllNonGroupByRows
        If hide_empty_orders = True Then
          If Row.Cells.Item("AvailQtyTotal").Value <= 0 Then
            Row.Hidden = True
            ' Hidden rows are also deselected, so they drop out of the selection that the transfer
            ' and sublist read.
            Row.Selected = False
          Else
            Row.Hidden = False
          End If
        Else
          Row.Hidden = False
        End If
        ' The partner filter runs after the quantity rule and hides other contacts' rows even in
        ' ViewAll mode.
        If iIDPartner > 0 Then
          If Row.Cells("ID_Kontakt").Value <> iIDPartner Then Row.Hidden = True
        End If
      Next
      ' Group-by rows are resolved only after every data row's visibility is set.
      ResolveGroupByRowsHidden()
    Catch
    Finally
      ' EndUpdate sits in Finally so the grid repaints even if a cell read throws.
      Grd.EndUpdate()
    End Try
  End Sub

  Private Sub ResolveGroupByRowsHidden()
    ' iterate the rows collection
    For Each row As UltraGridRow In Grd.Rows
      ' check if the row is a group-by row
      If row.IsGroupByRow Then
        ' HasChild(True) ignores hidden children, so a group whose rows were all hidden is itself
        ' hidden.
        If row.HasChild(True) = False Then
          row.Hidden = True
        Else
          ' Check for nested groups.
          ResolveGroupByRowsHidden(row)
        End If
      End If
    Next
  End Sub

  ' Recursive call of this method checks, if group row has a nested child row
  Private Sub ResolveGroupByRowsHidden(ByVal ParentRow As UltraGridRow)
    ' iterate over the bands of the parent row
    For Each band As UltraGridChildBand In ParentRow.ChildBands

      ' Walks every child band of the parent row and recurses into nested group rows at any depth.
      For Each row As UltraGridRow In band.Rows
        If row.IsGroupByRow Then
          If row.HasChild(True) = False Then
            row.Hidden = True
          Else
            ' Check for nested groups.
            ResolveGroupByRowsHidden(row)
          End If
        End If
      Next
    Next

  End Sub
#End Region

  Private sLastSelectedItemsKey As String = ""

  ''' <summary>
  ''' Joins the ID_Polozka of selected data rows with trailing commas, for example "12,15,", in
  ''' selection order.
  ''' </summary>
  Private Function SelectedItemsKey() As String
    Dim sb As New System.Text.StringBuilder
    For Each row As UltraGridRow In Grd.Selected.Rows
      If row.IsDataRow Then sb.Append(row.Cells("ID_Polozka").Value & "").Append(",")
    Next
    Return sb.ToString
  End Function

  Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
    If Grd.Selected.Rows.Count > 0 Then

      ' A single selected group-by row only refreshes the buttons and leaves the cached selection
      ' untouched.
      If Grd.Selected.Rows.Count = 1 And Grd.Selected.Rows(0).IsDataRow = False Then
        Set_Tlacitka()
        Exit Sub
      End If
      Dim sSelectedItemsKey As String = SelectedItemsKey()
      ' The selection is skipped as unchanged when its count, first ID_Polozka and full key all
      ' match the previous one.
      If Grd.Selected.Rows.Count = iLastSelectedItemsCount And Grd.Selected.Rows(0).Cells("ID_Polozka").Value = iLastSelectedItemID And sSelectedItemsKey = sLastSelectedItemsKey Then
        Exit Sub
      Else
        sLastSelectedItemsKey = sSelectedItemsKey
        iLastSelectedItemsCount = Grd.Selected.Rows.Count
        iLastSelectedItemID = CInt(Grd.Selected.Rows(0).Cells("ID_Polozka").Value)
      End If
      Set_Tlacitka()
      Dim ViewAll As Boolean = True
      Try
        ' If the tool cannot be read, ViewAll stays True, which suppresses sublist loading.
        ViewAll = CType(Me.UltraToolbarsManager1.Tools("ViewAll"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
      Catch : End Try

      If Grd.Selected.Rows(0).IsGroupByRow Then
        Try
          ' For a group-by row, the contact and order come from the first row of its child bands.
          Kontakty_Vystrahy1.Nacist(Grd.Selected.Rows(0).ChildBands.FirstRow.Cells.Item("ID_Kontakt").Value)
          ObjednavkaInfo(Grd.Selected.Rows(0).ChildBands.FirstRow.Cells.Item("ID").Value)

          ' The sublist is loaded only with ViewAll unchecked and no partner filter.
          If ViewAll = False Then
            If iIDPartner < 1 Then
              Dim duj As New List(Of Integer)
              duj.Add(Grd.Selected.Rows(0).ChildBands.FirstRow.Cells.Item("ID").Value)
              Dim duj1 As New List(Of Integer)
              CtlSublistOrderItems1.Nacist(duj, duj1, Grd.Selected.Rows(0).ChildBands.FirstRow.Cells.Item("ID_Kontakt").Value, False)
            End If
          End If
        Catch
        End Try
      Else
        If Grd.Selected.Rows(0).IsDataRow Then
          If iTestJedenZakaznik Then
            ' Alerts are reloaded only when the selected contact differs from the one already
            ' shown.
            If AX_Zakaznik1.IDKontakt <> Grd.Selected.Rows(0).Cells.Item("ID_Kontakt").Value Then
              AX_Zakaznik1.IDKontakt = Grd.Selected.Rows(0).Cells("ID_Kontakt").Value
              Kontakty_Vystrahy1.Nacist(Grd.Selected.Rows(0).Cells.Item("ID_Kontakt").Value)
            End If

            If ViewAll = False Then
              If iIDPartner < 1 Then
                CtlSublistOrderItems1.Nacist(Grd.SelectedIDs("ID"), Grd.SelectedIDs("ID_Polozka"), Grd.Selected.Rows(0).Cells.Item("ID_Kontakt").Value, True)
              End If
            End If

            ' Zobrazení infromací o objednávce při zběžném kliknutí na objednávku

            ObjednavkaInfo(Grd.SelectedID)

          Else
            ' With iTestJedenZakaznik off, customer, alerts and sublist are cleared using -1 and
            ' empty lists.
            AX_Zakaznik1.IDKontakt = -1
            Kontakty_Vystrahy1.Nacist(-1)
            If ViewAll = False Then
              If iIDPartner < 1 Then
                CtlSublistOrderItems1.Nacist(New List(Of Integer), New List(Of Integer), -1, False)
              End If
            End If

            If iIDPartner < 1 Then
              ObjednavkaInfo(-1)
            End If
          End If
        ElseIf iIDPartner < 1 Then
          ' A selected row that is neither a data row nor a group-by row clears the header unless
          ' a partner filter is set.
          ObjednavkaInfo(-1)
        End If
      End If
    Else
      Set_Tlacitka()
    End If

  End Sub

#End Region

End Class
