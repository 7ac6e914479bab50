' Loads the prepared order requests of type Enums.DruhObjednavky.PrijemZbozi from an automation
' object and shows them in a grid grouped by supplier. It then creates supplier orders from them,
' optionally sending them by EDI. The load button asks the shared EDIAutomater field to load
' requests and turns its prepared orders into one grid row per item option. The send button calls
' CreateOrders on that same instance, and the automation's events drive the progress bar and
' rewrite the state columns of rows matched by order and order-item IDs. Changing cboStredisko
' replaces EDIAutomater with a new instance and reloads at once, and sending is only enabled after
' a load.
Imports Infragistics.Win.UltraWinGrid
Imports InterfaceDefinition.WSExchange.WSExchangeOrders
Imports Ixleza.Controls
Imports Ixleza.Controls.TSaver
Imports Core.NETCore.Objednavky.Automation
Imports InterfaceDefinition.ClassesWS
Imports InterfaceDefinition
Imports Core.NETCore.Objednavky
Imports Core.NETCore.Partneri
Imports Core.NETCore.EDI
Imports Core.NETCore.UserInterface
Imports Core.NETCore
Imports Core.NETCore.Strediska

Public Class frmAutomateOrders

    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Stays False while the constructor fills the combos, so cboStredisko_ValueChanged cannot
    ''' rebuild the automation and reload the grid before the form is fully set up.
    ''' </summary>
    Private Loaded As Boolean = False

    Public Sub New()
    
        InitializeComponent()
        Me.lblProgress.Text = ""
        PG1.Value = 0
        Odberatele.UI.FillListOfOrderTypes(cboTypObjednavky, Enums.DruhObjednavky.PrijemZbozi)

        Strediska.UI.FillListOfStrediska(Me.cboStredisko, -1, True, TranslateObject("(všechna střediska)"))

        Loaded = True
    End Sub

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below follow whatever instance
    ''' cboStredisko_ValueChanged assigns later; this default instance takes no cboStredisko value,
    ''' like the branch there for values not above zero.
    ''' </summary>
    Private WithEvents EDIAutomater As New Automation.Supplier(Enums.DruhObjednavky.PrijemZbozi)
    ''' <summary>
    ''' These three lists cache data by IDSupplierOrigin so that each supplier is looked up once per
    ''' load rather than once per item. NButton2_Click empties them after building the table, so the
    ''' next load reads supplier data again.
    ''' </summary>
    Private SuppliersEDI As New SortedList(Of Integer, Boolean)
    Private SuppliersEDITypes As New SortedList(Of Integer, EDIOnline.EdiWSTypes)
    Private SuppliersNames As New SortedList(Of Integer, String)

    Private Sub NButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton2.Click
        ' Set before LoadRequests so the loaded requests follow the type currently chosen;
        ' cboTypObjednavky must have a selected item here.
        EDIAutomater.OrderType = cboTypObjednavky.SelectedItem.DataValue
        EDIAutomater.LoadRequests(chkOnlySuppliersWithEDIAutomation.Checked)

        'převedu na odbytý data---------------------------------------
        Dim d As New DataTable
        ' The first four columns are the ID columns that IxleZaGrid1_InitializeLayout hides by
        ' position, so they must stay first and in this order. The event handlers still read
        ' IDOrder and IDOrderItem from the cells to find rows.
        d.Columns.Add("IDBranch", GetType(Integer))
        d.Columns.Add("IDWarehouse", GetType(Integer))
        d.Columns.Add("IDOrder", GetType(Integer))
        d.Columns.Add("IDOrderItem", GetType(Integer))
        d.Columns.Add("CustomerOrderNo", GetType(String))
        d.Columns.Add("CustomerName", GetType(String))
        d.Columns.Add("GroupCode", GetType(String))
        d.Columns.Add("GroupBrand", GetType(String))
        d.Columns.Add("GroupName", GetType(String))
        d.Columns.Add("QTYRequested", GetType(Decimal))
        d.Columns.Add("SupplierName", GetType(String))
        d.Columns.Add("SupplierEDIType", GetType(String))
        d.Columns.Add("QTYCommited", GetType(Decimal))
        d.Columns.Add("OrderState", GetType(String))
        d.Columns.Add("OrderItemState", GetType(String))

        ' Order-level values come from o, while item values come from each option's Parent.
        For Each o As OrderRequestPreparedOrder In EDIAutomater.Request.PreparedOrdersToSend.Values
            For Each i As OrderRequestItemOption In o.Items
                Dim dr As DataRow = d.Rows.Add
                dr("IDBranch") = i.Parent.IDBranch
                dr("IDWarehouse") = i.Parent.IDWarehouse
                dr("IDOrder") = i.Parent.IDOrder
                dr("IDOrderItem") = i.Parent.IDOrderItem
                dr("CustomerOrderNo") = o.CustomerOrderNo
                dr("CustomerName") = o.CustomerName
                dr("GroupCode") = i.Parent.GroupCode
                dr("GroupBrand") = i.Parent.GroupBrand
                dr("GroupName") = i.Parent.GroupName
                dr("QTYRequested") = i.Parent.QTYRequested

                If Not SuppliersNames.ContainsKey(i.Parent.IDSupplierOrigin) Then SuppliersNames.Add(i.Parent.IDSupplierOrigin, Dodavatel.Dodavatel.Nazev(i.Parent.IDSupplierOrigin))
                If Not SuppliersEDI.ContainsKey(i.Parent.IDSupplierOrigin) Then _
                    SuppliersEDI.Add(i.Parent.IDSupplierOrigin, Dodavatel.Dodavatel.EDIAvailability(i.Parent.IDSupplierOrigin))
                If Not SuppliersEDITypes.ContainsKey(i.Parent.IDSupplierOrigin) Then _
                    SuppliersEDITypes.Add(i.Parent.IDSupplierOrigin, Dodavatel.Dodavatel.EDISupplierWSType(i.Parent.IDSupplierOrigin))
                dr("SupplierName") = SuppliersNames(i.Parent.IDSupplierOrigin)
                ' A supplier with EDI shows its web-service type followed by Parent.Branch in
                ' parentheses; a supplier without EDI shows the translated placeholder.
                If SuppliersEDI(i.Parent.IDSupplierOrigin) Then
                    dr("SupplierEDIType") = SuppliersEDITypes(i.Parent.IDSupplierOrigin).ToString & " (" & i.Parent.Branch & ")"
                Else
                    dr("SupplierEDIType") = TranslateObject("(není)")
                End If
                ' Marks the new row Unchanged, so the bound table starts with no pending
                ' additions.
                dr.AcceptChanges()
            Next
        Next

        '------------------------------------------------------------
        Me.IxleZaGrid1.DataSource = d
        ' The third argument makes both columns group-by columns. Rows are grouped ascending by
        ' supplier and, within each supplier, by customer order number;
        ' IxleZaGrid1_InitializeGroupByRow colours only the supplier level.
        Me.IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add("SupplierName", False, True)
        Me.IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add("CustomerOrderNo", False, True)

        SuppliersEDI.Clear()
        SuppliersEDITypes.Clear()
        SuppliersNames.Clear()
        ' Sending becomes possible only once a freshly loaded table is shown.
        Me.btnOdeslat.Enabled = True

    End Sub

    Private Sub NButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOdeslat.Click
        ' The bar extender and grid stay disabled for the whole CreateOrders call. The progress
        ' handlers call DoEvents, which would otherwise let the user use the form or edit rows in
        ' the middle of a send.
        Me.IFormMainBarExtender1.Enabled = False
        IxleZaGrid1.Enabled = False

        ' The two options come straight from the checkboxes. The grid changes are made by the
        ' event handlers below, not from anything this call returns.
        EDIAutomater.CreateOrders(Me.chkEDISend.Checked, Me.chkRemoveIncorrectItems.Checked)

        ' Disabled afterwards so the same prepared set cannot be sent twice; the next load through
        ' NButton2_Click enables it again.
        Me.btnOdeslat.Enabled = False
        Me.IFormMainBarExtender1.Enabled = True
        IxleZaGrid1.Enabled = True

    End Sub

    Private Sub EDIAutomater_MainProgressChanged(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String) Handles EDIAutomater.MainProgressChanged
        ' Maximum is assigned before Value, so the new value is applied against the new range.
        PG1.Maximum = Max
        PG1.Value = Value
        lblProgress.Text = Text
        ' Pumps pending messages so the bar and label repaint while the automation keeps the UI
        ' thread busy.
        Application.DoEvents()
    End Sub

    Private Sub EDIAutomater_OnEnd() Handles EDIAutomater.OnEnd
        lblProgress.Text = TranslateObject("Příprava...")
        Application.DoEvents()
    End Sub

    Private Sub EDIAutomater_OnStart() Handles EDIAutomater.OnStart
    End Sub

    Private Sub EDIAutomater_OrderFinished(ByVal o As OrderRequestPreparedOrder, ByVal EDIResponse As ClassesWS.wsExchangeOrderRequestResponse3, ByVal Message As String) Handles EDIAutomater.OrderFinished
        ' A missing response puts the translated created state on every row of the order. An OK
        ' status updates rows item by item, and any other status writes its enum name into
        ' OrderState.
        If Not EDIResponse Is Nothing Then
            Select Case EDIResponse.Status.Status
                Case ClassesWS.wsReponseStatus.OK
                    Dim EDIItem As OrderRequest.OrderRequestItem
                    ' For each returned item, ObjednavkyOdberatelu maps CustomerItemID to customer
                    ' order item IDs. A row changes only when exactly one ID comes back and it
                    ' equals the row's IDOrderItem, so items linked to none or several leave the
                    ' grid as it is. For example, a mapping to 57 fills the state and committed
                    ' quantity of the row with IDOrderItem 57. That row turns crimson unless the
                    ' state is OK, and DarkSeaGreen if it is.
                    For Each EDIItem In EDIResponse.Value.CustomerRequest.Items
                        For Each r As UltraGridRow In Me.IxleZaGrid1.Rows.GetAllNonGroupByRows
                            Dim idob As List(Of Integer) = Core.NETCore.Objednavky.Dodavatele.Polozka.ObjednavkyOdberatelu(EDIItem.CustomerItemID)
                            If idob.Count = 1 AndAlso r.Cells("IDOrderItem").Value = idob(0) Then
                                r.Cells("OrderItemState").Value = EDIItem.ItemState.ToString
                                r.Cells("QTYCommited").Value = EDIItem.SupplierCommitedQty
                                If EDIItem.ItemState <> OrderRequest.OrderRequestItem.ItemStates.OK Then
                                    r.CellAppearance.ForeColor = Color.Crimson
                                Else
                                    r.CellAppearance.ForeColor = Color.DarkSeaGreen
                                End If
                            End If

                        Next
                    Next

                    ' After the item pass, every row of the order is marked sent, whatever the
                    ' individual item states are.
                    For Each r As UltraGridRow In Me.IxleZaGrid1.Rows.GetAllNonGroupByRows
                        If r.Cells("IDOrder").Value = o.CustomerOrderID Then
                            r.Cells("OrderState").Value = "Odesláno"
                        End If
                    Next

                Case Else
                    For Each r As UltraGridRow In Me.IxleZaGrid1.Rows.GetAllNonGroupByRows
                        If r.Cells("IDOrder").Value = o.CustomerOrderID Then
                            r.Cells("OrderState").Value = EDIResponse.Status.Status.ToString
                        End If
                    Next
            End Select
        Else
            For Each r As UltraGridRow In Me.IxleZaGrid1.Rows.GetAllNonGroupByRows
                If r.Cells("IDOrder").Value = o.CustomerOrderID Then
                    r.Cells("OrderState").Value = TranslateObject("Vytvořeno")
                End If
            Next
        End If

    End Sub

    Private Sub EDIAutomater_OrderStarted(ByVal o As OrderRequestPreparedOrder) Handles EDIAutomater.OrderStarted
        For Each r As UltraGridRow In Me.IxleZaGrid1.Rows.GetAllNonGroupByRows
            ' Rows belong to the order when their IDOrder equals o.CustomerOrderID. Clearing
            ' QTYCommited to DBNull keeps a quantity from an earlier run from showing next to the
            ' new sending state.
            If r.Cells("IDOrder").Value = o.CustomerOrderID Then
                r.Cells("OrderState").Value = "Odesílání"
                r.Cells("QTYCommited").Value = DBNull.Value
            End If
        Next
    End Sub

    Private Sub IxleZaGrid1_InitializeGroupByRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles IxleZaGrid1.InitializeGroupByRow
        ' Only supplier-level group rows get this colouring; customer-order group rows keep the
        ' Gainsboro group-by appearance set in IxleZaGrid1_InitializeLayout.
        If e.Row.Column.Key = "SupplierName" Then
            e.Row.Appearance.BackColor = Color.SlateGray
            e.Row.Appearance.ForeColor = Color.White
        End If
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            .AutoFitStyle = AutoFitStyle.ResizeAllColumns
            ' OutlookGroupBy lets the group-by sorted columns form group rows. Hiding the group-by
            ' box stops the user from changing the grouping set in NButton2_Click.
            .ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            .GroupByBox.Hidden = True
            .Override.GroupByRowInitialExpansionState = GroupByRowInitialExpansionState.Expanded
            .Override.GroupByRowAppearance.BackColor = Color.Gainsboro
            .Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            .Override.GroupByRowAppearance.ForeColor = Color.Black
            .Override.GroupByRowAppearance.BorderColor = Color.Transparent
            .Override.GroupByRowExpansionStyle = CType(3, GroupByRowExpansionStyle)
            .Override.HeaderPlacement = HeaderPlacement.FixedOnTop
            .Override.RowAlternateAppearance.BackColor = Color.White
            With .Bands(0)
                .IndentationGroupByRow = 0
                ' Two header lines fit the captions that are split with vbNewLine.
                .ColHeaderLines = 2
                ' Hides IDBranch, IDWarehouse, IDOrder and IDOrderItem by position, so reordering
                ' the DataTable columns would hide different ones.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True

                With .Columns("CustomerOrderNo")
                    .Header.Caption = TranslateObject("Objednávka" & vbNewLine & "zákazníka")
                    .Width = 100
                End With

                With .Columns("CustomerName")
                    .Header.Caption = TranslateObject("Zákazník")
                    .Width = 150
                End With

                With .Columns("GroupCode")
                    .Header.Caption = TranslateObject("Katalogové" & vbNewLine & "číslo")
                    .Width = 100
                End With

                With .Columns("GroupBrand")
                    .Header.Caption = TranslateObject("Výrobce/značka")
                    .Width = 100
                End With

                With .Columns("GroupName")
                    .Header.Caption = TranslateObject("Popis" & vbNewLine & "položky")
                    .Width = 300
                End With

                With .Columns("QTYRequested")
                    .Header.Caption = TranslateObject("MJ" & vbNewLine & "požadované")
                    .Width = 80
                    ' Shows at least one integer digit and two decimals, so 5 is shown as 5.00 and
                    ' 0.5 as 0.50.
                    .Format = "#0.00"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With

                With .Columns("QTYCommited")
                    .Header.Caption = TranslateObject("MJ" & vbNewLine & "potvrzené")
                    .Width = 80
                    .Format = "#0.00"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                End With

                With .Columns("OrderState")
                    .Header.Caption = TranslateObject("Stav" & vbNewLine & "objednávky")
                    .Width = 120
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With

                With .Columns("OrderItemState")
                    .Header.Caption = TranslateObject("Stav" & vbNewLine & "položky")
                    .Width = 120
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With

                With .Columns("SupplierName")
                    .Header.Caption = TranslateObject("Dodavatel")
                    .Width = 100
                End With

                With .Columns("SupplierEDIType")
                    .Header.Caption = TranslateObject("EDI (login)")
                    .Width = 100
                End With
            End With
        End With
    End Sub

    Private Sub cboStredisko_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStredisko.ValueChanged
        If Loaded Then
            ' A DataValue above zero builds the automation for that cboStredisko value; any other
            ' value builds it without one. Either way, requests loaded earlier are dropped with
            ' the old instance.
            If cboStredisko.SelectedItem.DataValue > 0 Then
                EDIAutomater = New Automation.Supplier(cboStredisko.SelectedItem.DataValue, Enums.DruhObjednavky.PrijemZbozi)
            Else
                EDIAutomater = New Automation.Supplier(Enums.DruhObjednavky.PrijemZbozi)
            End If
            ' Reloads at once with the current type and checkbox settings, which also enables
            ' sending again; the handler ignores the placeholder sender and arguments.
            NButton2_Click(New Object(), New System.EventArgs)
        End If
    End Sub
End Class
