' Shows a dockable pane that lists customers whose suspended orders have items ready to release,
' and lets the user release them whole or item by item. PopulateItems starts a BackgroundWorker
' that loads the finisher data and keeps only eligible orders. The completion handler turns them
' into a DataTable for the grid and stores them in Items. Grid cell clicks read that same Items
' list, either clearing the suspension on every order of a customer and recipient pair or opening
' a dialog. After the dialog returns OK, a reload runs at once, or after the current one through
' RefreshPending.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore

Public Class dpReleaseAutorization
    Inherits IMDIDockableControl

    Private Sub Pane_OnInitControl() Handles Me.OnInitControl
        PopulateItems()
    End Sub

    Private WithEvents BG As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' The constructor gets the session's centre and warehouse once, but PopulateItems copies them
    ''' again before each load, so a change of session is picked up on the next refresh.
    ''' </summary>
    Private WithEvents ATF As New Core.NETCore.Objednavky.AutoFinisher(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)
    ''' <summary>
    ''' Replaced as a whole by each successful load and read by AuthorizeOrders and the
    ''' partial-release dialog, so both act on the last loaded snapshot, not on what the grid still
    ''' shows.
    ''' </summary>
    Dim Items As New List(Of Core.NETCore.Objednavky.AutoFinisher.OrderFinisher)
    ''' <summary>
    ''' Set when a refresh is requested while the worker is busy, because RunWorkerAsync throws on a
    ''' busy worker; the completion handler clears it and starts the deferred load.
    ''' </summary>
    Private RefreshPending As Boolean = False
    Private Sub PopulateItems()
        ATF.IDStredisko = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
        ATF.IDSklad = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
        ' Stops before touching controls once the pane is disposed, for example when a deferred
        ' refresh fires after the pane has closed.
        If Me.IsDisposed Then Exit Sub
        ' The button stays disabled until the worker completes, so it cannot start a second run
        ' while one is in progress.
        IFormButton1.Enabled = False
            IPaneLabel1.HeaderText = TSaver.TranslateObject("Probíhá aktualizace...")
            IPaneLabel1.HeaderValue = "-"
            IPaneLabel1.HeaderDescription = ""
            IChartProgress1.Show()
            IChartProgress1.StartProgress()
            BG.RunWorkerAsync()
    End Sub
    Private Sub IFormButton1_Click(sender As Object, e As EventArgs) Handles IFormButton1.Click

            PopulateItems()

    End Sub

 
    Private Sub BG_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BG.DoWork
            ' Runs on the worker thread, so this handler only gathers data and hands it back
            ' through e.Result; all control updates wait for RunWorkerCompleted.
            ATF.LoadAutoFinisherData()
            Dim Loaded As New List(Of Core.NETCore.Objednavky.AutoFinisher.OrderFinisher)
            For Each F As Core.NETCore.Objednavky.AutoFinisher.OrderFinisher In ATF.Finisher.Values
                ' Orders from other centres are skipped even though ATF was set to the session
                ' centre, so the list only ever holds the current centre's suspended orders.
                If F.ReleaseSuspended And F.IDStredisko = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko Then
                    Dim canAdd As Boolean = False
                For Each I As Core.NETCore.Objednavky.AutoFinisher.OrderFinisherItem In F.Items.Values
                        ' An item counts when stock exceeds what was released and quantity
                        ' remains. For example, available 10, released 4 and remaining 6
                        ' qualifies, while available 4 and released 4 does not; items flagged
                        ' EnforceSuspendedRelease never qualify. One qualifying item is enough to
                        ' list the order.
                        If I.QtyAvailable > I.QtyReleased And I.QtyRemain > 0 And Not I.EnforceSuspendedRelease Then
                            canAdd = True
                        End If
                    Next
                    If canAdd Then Loaded.Add(F)
                End If
            Next
            e.Result = Loaded

    End Sub

    Private Sub BG_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BG.RunWorkerCompleted

        ' On failure the previous Items and grid contents stay in place; only the header shows the
        ' error and the button is enabled again.
        If e.Error IsNot Nothing Then
            IPaneLabel1.HeaderText = TSaver.TranslateObject("Aktualizace selhala")
            IPaneLabel1.HeaderDescription = e.Error.Message
            IChartProgress1.StopProgress()
            IFormButton1.Enabled = True
            Exit Sub
        End If
        Items = CType(e.Result, List(Of Core.NETCore.Objednavky.AutoFinisher.OrderFinisher))

        Dim dt As New DataTable
            dt.Columns.Add("IDCustomer", GetType(Integer))
            dt.Columns.Add("IDRecipient", GetType(Integer))
            dt.Columns.Add("CustomerName", GetType(String))
            dt.Columns.Add("ItemsCount", GetType(String))
            dt.Columns.Add("ItemsValue", GetType(String))
            dt.Columns.Add("Authorize", GetType(String))
            dt.Columns.Add("AuthorizeItems", GetType(String))
            dt.Columns.Add("Indicator", GetType(String))

            Dim Mena As String = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

        For Each I As Core.NETCore.Objednavky.AutoFinisher.OrderFinisher In Items
            ' Repeats the centre filter from DoWork, so only rows for the current session centre
            ' are created.
            If I.IDStredisko = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko Then
                Dim DR As DataRow = dt.Rows.Add
                DR("IDCustomer") = I.IDPartner
                DR("IDRecipient") = I.IDPrijemce

                DR("CustomerName") = I.Odberatel

                Dim Value As Double = 0
                Dim Count As Integer = 0
                ' Uses the same eligibility test as DoWork, so Count and Value cover only
                ' releasable items, while the number in brackets is every item of the order.
                For Each S As Core.NETCore.Objednavky.AutoFinisher.OrderFinisherItem In I.Items.Values
                    If S.QtyAvailable > S.QtyReleased And S.QtyRemain > 0 And Not S.EnforceSuspendedRelease Then
                        Value += S.PriceTotal
                        Count += 1
                    End If
                Next
                ' Produces text such as "2(5) Položky" (translated), meaning 2 releasable items
                ' out of 5.
                DR("ItemsCount") = Count & "(" & I.Items.Count & ") " & TSaver.TranslateObject("Položky")
                ' The format rounds to whole units and groups thousands with literal spaces, so
                ' 1234567.4 becomes "1 234 567", followed by the currency code.
                DR("ItemsValue") = Format(Value, "# ### ##0") & " " & Mena

                DR("Authorize") = TSaver.TranslateObject("Autorizovat")
                DR("AuthorizeItems") = TSaver.TranslateObject("Částečně")

            End If
        Next

        IxleZaGrid1.DataSource = dt
        ' The row count doubles as the number of customers shown in the header.
        IPaneLabel1.HeaderValue = Me.IxleZaGrid1.Rows.Count
        IPaneLabel1.HeaderText = TSaver.TranslateObject("Zákazníci k autorizaci")
        IPaneLabel1.HeaderDescription = TSaver.TranslateObject("Aktualizováno") & " " & Format(Now, "HH:mm:ss (dd.MM.yyyy)")

        IChartProgress1.StopProgress()
        IFormButton1.Enabled = True
        If RefreshPending Then
            RefreshPending = False
            PopulateItems()
        End If
    End Sub


    Private Sub ATF_AfterOrderDataLoaded() Handles ATF.AfterOrderDataLoaded

    End Sub

    Private Sub ATF_AfterOrderEvaluate() Handles ATF.AfterOrderEvaluate

    End Sub

    Private Sub ATF_BeforeOrderDataLoaded() Handles ATF.BeforeOrderDataLoaded

    End Sub

    Private Sub ATF_BeforeOrderEvaluate() Handles ATF.BeforeOrderEvaluate

    End Sub

    Private Sub IxleZaGrid1_ClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles IxleZaGrid1.ClickCell
            ' The Authorize and AuthorizeItems cells use embedded editors with click-to-edit
            ' activation, so a click on them lands here and is told apart by column key.
            If e.Cell.Column.Key = "Authorize" Then
                Dim IDCustomer As Integer = e.Cell.Row.Cells("IDCustomer").Value
                Dim IDRecipient As Integer = e.Cell.Row.Cells("IDRecipient").Value

                ' Delete(False) removes the row without a confirmation prompt. The finisher stays
                ' in Items until the next load.
                Me.IxleZaGrid1.Rows(e.Cell.Row.Index).Delete(False)
                AuthorizeOrders(IDCustomer, IDRecipient)
            End If
            If e.Cell.Column.Key = "AuthorizeItems" Then
                Dim IDCustomer As Integer = e.Cell.Row.Cells("IDCustomer").Value
                Dim IDRecipient As Integer = e.Cell.Row.Cells("IDRecipient").Value
                AuthorizeOrdersItems(IDCustomer, IDRecipient)
            End If
            ' Refreshes the customer count after a possible row deletion.
            IPaneLabel1.HeaderValue = Me.IxleZaGrid1.Rows.Count

    End Sub
    Private Sub AuthorizeOrders(ByVal IDCustomer As Integer, ByVal IDRecipient As Integer)
        ' Collects distinct order IDs from all items of the matching finishers, eligible or not,
        ' so each order's suspension is cleared only once.
        Dim Orders As New List(Of Integer)
        For Each I As Core.NETCore.Objednavky.AutoFinisher.OrderFinisher In Items
            If I.IDPartner = IDCustomer And I.IDPrijemce = IDRecipient Then
                For Each S As Core.NETCore.Objednavky.AutoFinisher.OrderFinisherItem In I.Items.Values
                    ' Without the Contains check, an order with several items would be written
                    ' repeatedly.
                    If Not Orders.Contains(S.IDOrder) Then Orders.Add(S.IDOrder)
                Next
            End If
        Next

        For Each ID As Integer In Orders
            ' Clearing the flag applies per order, so every item of that order is released, not
            ' only the ones counted in the grid.
            Core.NETCore.Objednavky.Odberatele.Objednavka.ReleaseSuspended(ID) = False
        Next

    End Sub
    Private Sub AuthorizeOrdersItems(ByVal IDCustomer As Integer, ByVal IDRecipient As Integer)


        ' The dialog receives the full Items snapshot and picks the customer and recipient itself;
        ' the grid is reloaded only when it returns OK.
        Dim AF As New dpReleaseAuthorizeForm(Items, IDCustomer, IDRecipient)
        If AF.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A load already running would be stale after the dialog's changes, so another load is
            ' queued rather than skipped.
            If BG.IsBusy Then
                RefreshPending = True
            Else
                PopulateItems()
            End If
        End If
        ' The modal form is disposed here because ShowDialog does not dispose it on close.
        AF.Dispose()

    End Sub


    Private Sub IxleZaGrid1_ClickCellButton(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles IxleZaGrid1.ClickCellButton

    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.CellSpacing = 3
            .Override.HotTrackRowAppearance.BackColor = Color.Transparent
            .Override.HotTrackRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            .Override.SelectedRowAppearance.BackColor = Color.Transparent
            .Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            With .Bands(0)
                ' Headers are hidden and the ID columns are hidden below, so each row reads as a
                ' customer card with two action buttons.
                .ColHeadersVisible = False
                With .Columns("IDCustomer")
                    .Hidden = True
                End With
                With .Columns("IDRecipient")
                    .Hidden = True
                End With
                With .Columns("CustomerName")
                    .CellAppearance.ForeColor = Color.White
                    .CellAppearance.FontData.SizeInPoints = 11
                    .CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                End With

                With .Columns("ItemsCount")
                    .CellAppearance.ForeColor = Color.Gray
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                End With
                With .Columns("ItemsValue")
                    .CellAppearance.ForeColor = Color.Gray
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle

                End With

                With .Columns("Authorize")
                    ' Edit activation on click is what makes the container editor's control
                    ' respond on a single click.
                    .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .EditorComponent = Me.UltraControlContainerEditor1
                    .Width = 100
                    .MinWidth = 100
                    .MaxWidth = 100
                    .LockedWidth = True
                End With

                With .Columns("AuthorizeItems")
                    .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .EditorComponent = Me.UltraControlContainerEditor2
                    .Width = 100
                    .MinWidth = 100
                    .MaxWidth = 100
                    .LockedWidth = True
                End With


                With .Columns("Indicator")
                    .Width = 500

                End With
                ' The False argument sorts by customer name in ascending order.
                .SortedColumns.Add("CustomerName", False)

            End With
        End With

    End Sub

    Private Sub IFormButton2_Click(sender As Object, e As EventArgs) Handles IFormButton2.Click

    End Sub
End Class
