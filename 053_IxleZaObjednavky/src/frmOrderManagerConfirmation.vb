' Shows the orders prepared in an OrderRequirement, lets the user tick which ones to create, and
' writes the ticked ones to the database when the dialog is closed with OK. Nacist fills two
' lists: supplier orders go in lstOrders and orders from another warehouse go in lstOrdersStock.
' Each row's key is the order's SeparationKey, which GetOrder uses to find the order again. The
' other-warehouse orders are written first, as a linked pair: an internal order plus a customer
' order on the other side. The supplier orders are written after them. When chkOpenOrders is
' ticked, the created order IDs are collected in OrderIDs for the caller.
Imports Ixleza.Controls

Imports Core.NETCore
Imports Core.NETCore.Objednavky
Imports Core.Shared.Entities
Imports Core.Shared.WorldRegions
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Integration
Imports Core.NETCore.Documents


Public Class frmOrderManagerConfirmation
    Inherits IForm

#Region "property + variables"
    ''' <summary>
    ''' The orders passed to the constructor. Every list row points back to one GenOrder in
    ''' ListOfOrders through its SeparationKey.
    ''' </summary>
    Private oList As OrderRequirement
    ''' <summary>
    ''' Filled only during an OK close, and only when chkOpenOrders is ticked. It holds the internal
    ''' order ID for other-warehouse rows and the supplier order ID for supplier rows. IDs from
    ''' CreateFromAnotherStore are not added.
    ''' </summary>
    Private iOrderIDs As New List(Of Integer)

    ''' <summary>
    ''' Guards the separation handlers so they do not rebuild the lists while the constructor is
    ''' still running.
    ''' </summary>
    Private iLoaded As Boolean = False 'true pokud formular nacteon
    Public ReadOnly Property OrderList As OrderRequirement
        Get
            Return oList
        End Get
    End Property

    ''' <summary>
    ''' Read by the caller after the dialog closes. It stays empty after Cancel or when
    ''' chkOpenOrders is unticked.
    ''' </summary>
    Public ReadOnly Property OrderIDs As List(Of Integer)
        Get
            Return iOrderIDs
        End Get
    End Property
#End Region


#Region "form events"

    ''' <summary>
    ''' The order of steps matters: oList must be set before Nacist, because Nacist reads it, and
    ''' iLoaded is set last so that rebuilds only happen afterwards.
    ''' </summary>
    Public Sub New(List As OrderRequirement)
        MyBase.New()

        Me.InitializeComponent()
        SystemResources.ResourceManager.RegisterForm(Me)

        oList = List

        Nacist()

        iLoaded = True
    End Sub

    ''' <summary>
    ''' Clears and refills both lists, one row per GenOrder keyed by SeparationKey. Orders whose
    ''' source is neither Supplier nor OtherStock get no row.
    ''' </summary>
    Private Sub Nacist()
        Try
            Me.lstOrders.Items.Clear()
            Me.lstOrders.ViewSettingsDetails.ImageSize = Size.Empty

            Me.lstOrdersStock.Items.Clear()
            Me.lstOrdersStock.ViewSettingsDetails.ImageSize = Size.Empty

            ' Columns are only ever hidden here and never shown again, so on a repeated call a
            ' column stays hidden once its separation flag has been off.
            If Not oList.SeparationByGroup Then Me.lstOrders.SubItemColumns("Skupina").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.False
            If Not oList.SeparationByCI1 Then Me.lstOrders.SubItemColumns("CI1").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.False
            If Not oList.SeparationByCI2 Then Me.lstOrders.SubItemColumns("CI2").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.False
            If Not oList.SeparationByCI3 Then Me.lstOrders.SubItemColumns("CI3").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.False

            If Not oList.SeparationByGroup Then Me.lstOrdersStock.SubItemColumns("Skupina").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.False
            If Not oList.SeparationByCI1 Then Me.lstOrdersStock.SubItemColumns("CI1").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.False
            If Not oList.SeparationByCI2 Then Me.lstOrdersStock.SubItemColumns("CI2").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.False
            If Not oList.SeparationByCI3 Then Me.lstOrdersStock.SubItemColumns("CI3").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.False

            ' For example, two supplier orders and one OtherStock order give two rows in lstOrders
            ' and one row in lstOrdersStock.
            For Each ordr As OrderObjects.GenOrder In oList.ListOfOrders
                Select Case ordr.OrderSource
                    Case OrderObjects.GenOrder.OrderSources.Supplier
                        Dim lie As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(ordr.SeparationKey)
                        lie.Value = Core.NETCore.Partneri.Partner.Nazev(ordr.IDSupplier)
                        Me.lstOrders.Items.Add(lie)

                        lie.SubItems("Zkratka").Value = Core.NETCore.Partneri.Partner.ZkratkaDodavatele(ordr.IDSupplier)
                        ' Customer info and group are taken from the first item only. An order
                        ' with no items throws here, the Catch below reports it, and the orders
                        ' after it are not listed.
                        lie.SubItems("CI1").Value = ordr.Items(0).CustomerInfo1
                        lie.SubItems("CI2").Value = ordr.Items(0).CustomerInfo2
                        lie.SubItems("CI3").Value = ordr.Items(0).CustomerInfo3
                        lie.SubItems("Skupina").Value = ordr.Items(0).CustomerGroup
                        lie.SubItems("pocet").Value = ordr.Items.Count
                        ' Rows start ticked, so by default every listed order is created.
                        lie.CheckState = CheckState.Checked

                    Case OrderObjects.GenOrder.OrderSources.OtherStock
                        Dim lie As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(ordr.SeparationKey)
                        ' The row text is the warehouse name. Zkratka is left empty, so this row's
                        ' progress text shows empty parentheses.
                        lie.Value = Warehouse.Sklady.Name(ordr.IDSklad, True)
                        Me.lstOrdersStock.Items.Add(lie)
                        lie.SubItems("Zkratka").Value = ""
                        lie.SubItems("pocet").Value = ordr.Items.Count
                        lie.SubItems("CI1").Value = ordr.Items(0).CustomerInfo1
                        lie.SubItems("CI2").Value = ordr.Items(0).CustomerInfo2
                        lie.SubItems("CI3").Value = ordr.Items(0).CustomerInfo3
                        lie.SubItems("Skupina").Value = ordr.Items(0).CustomerGroup
                        lie.CheckState = CheckState.Checked
                End Select
            Next

        Catch ex As Exception
            ' The error is reported and swallowed, so the form still opens with whatever rows were
            ' added before the failure.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region "filter"

    ''' <summary>
    ''' Ticks every row in both lists. The handler below it unticks them all in the same way.
    ''' </summary>
    Private Sub btnFilterBrands_CheckAll_Click(sender As System.Object, e As System.EventArgs) Handles btnFilterBrands_CheckAll.Click
        For Each li As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstOrders.Items
            li.CheckState = CheckState.Checked
        Next
        For Each li As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstOrdersStock.Items
            li.CheckState = CheckState.Checked
        Next
    End Sub

    Private Sub btnFilterBrands_UnCheckAll_Click(sender As System.Object, e As System.EventArgs) Handles btnFilterBrands_UnCheckAll.Click
        For Each li As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstOrders.Items
            li.CheckState = CheckState.Unchecked
        Next
        For Each li As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstOrdersStock.Items
            li.CheckState = CheckState.Unchecked
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Only sets the result and closes. The orders are created in FormClosing, which checks this
    ''' result.
    ''' </summary>
    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' obsluha zavření - vytvoření objednávek
    ''' </summary>
    Private Sub frmOrderManagerConfirmation_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any other DialogResult, for example Cancel, closes the form without writing anything.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' If validation fails, the close is cancelled further down and the dialog stays open.
            If ValidateForm() Then

                Dim i As Integer
                Dim iIDOrdersInternalOrderNo As Integer
                Dim iIDOrdersExternalOrderNo As Integer
                Dim InternalOrderObj As OrderObjects.GenOrder

                'vytvoření mezisladových
                For i = 0 To Me.lstOrdersStock.CheckedItems.Count - 1
                    ' Progress is reported as the total ticked count and the zero-based index of
                    ' the current row.
                    MainForm.GetNew().RaiseProgress(Me.lstOrdersStock.CheckedItems.Count, i, "Zápis objednávky (" & Me.lstOrdersStock.CheckedItems.Item(i).SubItems("Zkratka").Value & ")")

                    ' The row key is the SeparationKey set in Nacist. If no order matches,
                    ' GetOrder returns Nothing and the property reads below fail.
                    InternalOrderObj = Me.GetOrder(Me.lstOrdersStock.CheckedItems.Item(i).Key)

                    ' The source warehouse is the order's IDSklad, and the requesting warehouse
                    ' and centre come from the current session. The returned ID links the
                    ' counterpart order created next.
                    iIDOrdersInternalOrderNo = Dodavatele.Objednavka.CreateAnotherStore(InternalOrderObj.IDSklad,
                                                                                        Core.CurrentConnection.GetCurrentSessionInfo.IDSklad,
                                                                                        Core.CurrentConnection.GetCurrentSessionInfo.IDStredisko,
                                                                                        InternalOrderObj.FullCustomerInfoText)

                    ' Creates the counterpart order on the other warehouse's side, passing the
                    ' internal order ID from the previous call as the link.
                    iIDOrdersExternalOrderNo = Odberatele.Objednavka.CreateFromAnotherStore(Core.CurrentConnection.GetCurrentSessionInfo,
                                                                                            Core.CurrentConnection.GetCurrentSessionInfo.IDSklad,
                                                                                            InternalOrderObj.IDSklad,
                                                                                            "",
                                                                                            iIDOrdersInternalOrderNo)

                    Dim idr As Integer
                    Dim idr2 As Integer

                    For Each item As OrderObjects.GenOrderItem In InternalOrderObj.Items

                        ' Customer-type items first align the customer order line with the chosen
                        ' product and stock card. The internal item is then linked to that line
                        ' through IDPolozkaOdberatel.
                        If item.OrderType = OrderObjects.GenOrder.OrderTypes.Customer Then

                            UpdateCustomerOrderItem(item.IDPolozkaOdberatel, item.IDProdukt, item.IDSkladKarta)

                            ' The supplier is resolved per product with
                            ' Produkty.Produkt.IDDodavatel, not taken from the order.
                            idr = Dodavatele.Objednavka.CreateItem(Produkty.Produkt.IDDodavatel(item.IDProdukt), iIDOrdersInternalOrderNo, item.IDSkupina, item.IDSkladKarta, item.Mnozstvi, item.IDPolozkaOdberatel, True)

                            ' The counterpart item is the same in both branches: the same
                            ' quantity, with CenaMJ passed as both price arguments. Neobjednavat
                            ' is set to True on each one.
                            idr2 = Odberatele.Objednavka.CreateItem(iIDOrdersExternalOrderNo, item.IDProdukt, item.Mnozstvi, 0, item.CenaMJ, item.CenaMJ, 0)
                            Odberatele.Objednavka.Neobjednavat(idr2) = True
                        Else
                            idr = Dodavatele.Objednavka.CreateItem(Produkty.Produkt.IDDodavatel(item.IDProdukt), iIDOrdersInternalOrderNo, item.IDSkupina, item.IDSkladKarta, item.Mnozstvi)
                            idr2 = Odberatele.Objednavka.CreateItem(iIDOrdersExternalOrderNo, item.IDProdukt, item.Mnozstvi, 0, item.CenaMJ, item.CenaMJ, 0)
                            Odberatele.Objednavka.Neobjednavat(idr2) = True
                        End If

                    Next

                    ' Both orders are committed only after all their items exist. The internal
                    ' order is committed first.
                    Dodavatele.Objednavka.CommitOrderCreated(Core.CurrentConnection.GetCurrentSessionInfo, iIDOrdersInternalOrderNo)
                    Odberatele.Objednavka.CommitOrderCreated(iIDOrdersExternalOrderNo)
                    UserInterface.UI.TaskHide()

                    ' Only the internal order's ID is kept for opening.
                    If Me.chkOpenOrders.Checked Then
                        UserInterface.UI.TaskHide()
                        iOrderIDs.Add(iIDOrdersInternalOrderNo)
                    End If

                Next


                'vytvoreni objednavky dodavateli
                Dim iIDOrdersNo As Integer

                ' Supplier orders are written after all other-warehouse orders.
                For i = 0 To Me.lstOrders.CheckedItems.Count - 1
                    MainForm.GetNew().RaiseProgress(Me.lstOrders.CheckedItems.Count, i, "Zápis objednávky (" & Me.lstOrders.CheckedItems.Item(i).SubItems("Zkratka").Value & ")")
                    Dim supplierObj As OrderObjects.GenOrder = Me.GetOrder(Me.lstOrders.CheckedItems.Item(i).Key)
                    ' The supplier's currency price list decides which exchange rate is read. That
                    ' rate is stored on the order header together with the price list.
                    Dim iPricelist As Integer = Core.NETCore.Partneri.Partner.IDCurrencyPriceList(supplierObj.IDSupplier)
                    Dim exrRate As Double = ExchangeRates.GetExchnageRate2(CType(1, ExchangeRates.UsingTypes), iPricelist, supplierObj.IDSupplier).exRate
                    iIDOrdersNo = Dodavatele.Objednavka.Create(Core.CurrentConnection.GetCurrentSessionInfo, supplierObj.IDSupplier, iPricelist, exrRate, supplierObj.FullCustomerInfoText)

                    For Each item As OrderObjects.GenOrderItem In supplierObj.Items
                        ' Same branching as above, except that each item is attributed to the
                        ' order's IDSupplier rather than to the product's own supplier.
                        If item.OrderType = OrderObjects.GenOrder.OrderTypes.Customer Then
                            UpdateCustomerOrderItem(item.IDPolozkaOdberatel, item.IDProdukt, item.IDSkladKarta)
                            Dodavatele.Objednavka.CreateItem(supplierObj.IDSupplier, iIDOrdersNo, item.IDSkupina, item.IDSkladKarta, item.Mnozstvi, item.IDPolozkaOdberatel, True)
                        Else
                            Dodavatele.Objednavka.CreateItem(supplierObj.IDSupplier, iIDOrdersNo, item.IDSkupina, item.IDSkladKarta, item.Mnozstvi)
                        End If

                    Next

                    ' Commit happens only after every item has been created.
                    Dodavatele.Objednavka.CommitOrderCreated(Core.CurrentConnection.GetCurrentSessionInfo, iIDOrdersNo)

                    MainForm.GetNew().RaiseProgress()
                    UserInterface.UI.TaskHide()

                    If Me.chkOpenOrders.Checked Then
                        UserInterface.UI.TaskHide()
                        iOrderIDs.Add(iIDOrdersNo)
                    End If

                Next

            Else
                'error
                e.Cancel = True
                Exit Sub
            End If

        End If

    End Sub

    ''' <summary>
    ''' A linear search that returns the first order with an equal key, so with duplicate keys the
    ''' later orders are never reached. It returns Nothing when there is no match.
    ''' </summary>
    Private Function GetOrder(SeparationKey As String) As OrderObjects.GenOrder
        For Each os As OrderObjects.GenOrder In oList.ListOfOrders
            If os.SeparationKey = SeparationKey Then
                Return os
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Changes a customer order line's product and stock card, but only when the product actually
    ''' differs. Errors are reported and swallowed, and the command is always closed in Finally.
    ''' </summary>
    Private Sub UpdateCustomerOrderItem(IDItem As Integer, IDProdukt As Integer, IDSkladKarta As Integer)
        Dim cmd As New SqlClient.SqlCommand
        Try
            ' Example: IDItem 10, IDProdukt 5, IDSkladKarta 7 gives "... ID_Produkt=5,
            ' ID_SkladKarta=7 WHERE ID=10 AND ID_Produkt != 5". A line that already has product 5
            ' is left unchanged, even if its stock card differs.
            cmd.CommandText = "UPDATE OBJEDNAVKY_Polozky SET " +
                        "        ID_Produkt=" + CStr(IDProdukt) + " ," +
                        "                ID_SkladKarta= " + CStr(IDSkladKarta) +
                        " WHERE   ID=" + CStr(IDItem) + " AND ID_Produkt != " + CStr(IDProdukt)

            cmd.Connection = Database.Connection
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

#Region "validace"
    ''' <summary>
    ''' Passes when at least one row is ticked in either list. With zero ticked in both lists, it
    ''' shows a message and returns False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Me.lstOrders.CheckedItems.Count = 0 And Me.lstOrdersStock.CheckedItems.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není označen žádný dodavatel ani jiný sklad.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If

        Return True
    End Function
#End Region

#Region "rozdelit podle"
    ''' <summary>
    ''' Rebuilds both lists once loading has finished. The rebuild takes its separation flags from
    ''' oList, not from the checkbox itself.
    ''' </summary>
    Private Sub chkSeparate1_CheckedChanged(sender As System.Object, e As System.EventArgs)
        If iLoaded Then
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild as for the first separation checkbox.
    ''' </summary>
    Private Sub chkSeparate2_CheckedChanged(sender As System.Object, e As System.EventArgs)
        If iLoaded Then
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild as for the first separation checkbox.
    ''' </summary>
    Private Sub chkSeparate3_CheckedChanged(sender As System.Object, e As System.EventArgs)
        If iLoaded Then
            Nacist()
        End If
    End Sub


#End Region

    
End Class
