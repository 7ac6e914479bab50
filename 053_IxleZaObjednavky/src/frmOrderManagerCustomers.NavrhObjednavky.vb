' Proposes how much of each customer order item to take from warehouses or suppliers, and turns
' those quantities into generated purchase orders. NavrhnoutObjednavku walks each top-level grid
' row, clears the MJObjednat cells in its child bands 1 and 0, and then spreads the row's own
' MJObjednat over them according to the checked option button. GenereteOrdres collects every
' non-null child MJObjednat into an OrderRequirement and opens a confirmation form. When that form
' closes with OK, the ChildClose handler can open the created orders, and it reloads the grid. The
' remaining handlers set work states on rows and style rows as they are initialized.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Core.NETCore.Objednavky.Odberatele
Imports Core.NETCore.Objednavky
Imports Core.NETCore.Database

Partial Public Class frmOrderManagerCustomers
    Inherits IForm

#Region "members"
    ''' <summary>
    ''' While False, NavrhnoutObjednavku and cboStavZpracovani_ValueChanged return at once, so
    ''' neither proposals nor work-state changes touch the grid before loading is done.
    ''' </summary>
    Private Loaded As Boolean = False
    Private IsWorking As Boolean = False

#End Region

#Region "implementation"

    ''' <summary>
    ''' Fills the MJObjednat cells of each item's child rows. ZohlednitDostupost only matters in
    ''' supplier-only mode. When it is False, the whole quantity goes to the cheapest supplier. When
    ''' it is True, suppliers are filled up to their SklademDodavatel in price order, and any
    ''' shortfall is added to the cheapest one.
    ''' </summary>
    Private Sub NavrhnoutObjednavku(ByVal ZohlednitDostupost As Boolean)
        If Not Loaded Then Exit Sub

        lstFilterBrands.ViewSettingsDetails.ImageSize = Drawing.Size.Empty

        Try

            For Each MainRow As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Rows

                ' TotalAvailable is the quantity wanted for the item, and Allocated counts how
                ' much has been assigned so far. A DBNull here makes CDbl throw, which goes to the
                ' Catch and ends the proposal for all remaining rows.
                Dim TotalAvailable As Double = CDbl(MainRow.Cells("MJObjednat").Value)
                Dim Allocated As Double = 0

                'nejsoucim nizsi radu vymaz hodnoty
                For Each objRowSklad As UltraGridRow In MainRow.ChildBands(1).Rows
                    ' Both child bands are cleared first because GenereteOrdres picks up every
                    ' non-null MJObjednat. Without this, a quantity from an earlier proposal or
                    ' mode would be ordered as well.
                    objRowSklad.Cells("MJObjednat").Value = DBNull.Value
                Next

                For Each objRowDodavatel As UltraGridRow In MainRow.ChildBands(0).Rows
                    objRowDodavatel.Cells("MJObjednat").Value = DBNull.Value
                Next

                ' Preferred-branches mode uses warehouse stock first, then the single cheapest
                ' supplier.
                If optPrednostnePobocky.Checked Then
                    'prednostni pobocky
                    '1. obsadit skladem 
                    For Each objRowSklad As UltraGridRow In MainRow.ChildBands(1).Rows
                        ' Greedy fill in row order. With TotalAvailable 10 and Skladem values 4
                        ' and 8, the first row gets 4 (Allocated 4), the second gets the remaining
                        ' 6 (Allocated 10), and any later rows stay DBNull because TotalAvailable
                        ' > Allocated is then false.
                        Dim Remain As Double = TotalAvailable - Allocated
                        If TotalAvailable > Allocated Then
                            If objRowSklad.Cells("Skladem").Value >= Remain Then
                                objRowSklad.Cells("MJObjednat").Value = Remain
                                Allocated = TotalAvailable
                            ElseIf objRowSklad.Cells("Skladem").Value < Remain Then
                                objRowSklad.Cells("MJObjednat").Value = objRowSklad.Cells("Skladem").Value
                                Allocated += objRowSklad.Cells("Skladem").Value
                            End If
                        End If
                    Next

                    ' Stock covered the whole quantity, so no supplier is needed and the loop
                    ' moves on to the next item.
                    If TotalAvailable = Allocated Then Continue For 'hotovo

                    '2. dodavatelem obsadit nejlevnejsi
                    Dim minPrice As Double = 99999999999
                    Dim suppId As Integer = -1
                    ' Looks for the visible supplier row with the lowest positive NakupniCena,
                    ' skipping rows whose price is null. Because the comparison is strict, the
                    ' first row wins a tie.
                    For Each objRowDodavatel As UltraGridRow In MainRow.ChildBands(0).Rows
                        If Not IsDBNull(objRowDodavatel.Cells("NakupniCena").Value) And Not objRowDodavatel.Hidden Then
                            If objRowDodavatel.Cells("NakupniCena").Value > 0 And objRowDodavatel.Cells("NakupniCena").Value < minPrice Then
                                minPrice = objRowDodavatel.Cells("NakupniCena").Value
                                suppId = objRowDodavatel.Cells("ID_Dodavatel").Value
                            End If
                        End If
                    Next
                    ' If no priced, visible supplier was found, the shortfall stays unassigned in
                    ' this mode.
                    If (minPrice < 99999999999) And (suppId <> -1) Then
                        For Each objRowDodavatel As UltraGridRow In MainRow.ChildBands(0).Rows
                            ' Every row carrying the chosen supplier id receives the full
                            ' remainder, not only the first such row.
                            If objRowDodavatel.Cells("ID_Dodavatel").Value = suppId Then
                                objRowDodavatel.Cells("MJObjednat").Value = TotalAvailable - Allocated
                            End If
                        Next
                    End If

                ElseIf optVsePobocky.Checked Then
                    'vsechny pobocky
                    '1. obsadit skladem 
                    For Each objRowSklad As UltraGridRow In MainRow.ChildBands(1).Rows
                        ' Same stock fill as in preferred-branches mode.
                        Dim Remain As Double = TotalAvailable - Allocated
                        If TotalAvailable > Allocated Then
                            If objRowSklad.Cells("Skladem").Value >= Remain Then
                                objRowSklad.Cells("MJObjednat").Value = Remain
                                Allocated = TotalAvailable
                            ElseIf objRowSklad.Cells("Skladem").Value < Remain Then
                                objRowSklad.Cells("MJObjednat").Value = objRowSklad.Cells("Skladem").Value
                                Allocated += objRowSklad.Cells("Skladem").Value
                            End If
                        End If
                    Next

                    If TotalAvailable = Allocated Then Continue For 'hotovo

                    '2. dat na prvniho ktery je ze strediska
                    If MainRow.ChildBands(1).Rows.Count > 0 Then
                        ' The shortfall is added on top of the first warehouse row's value instead
                        ' of going to a supplier. Example: TotalAvailable 10 and one row with
                        ' Skladem 3 gives 3, then 7 is added, for 10 in total. Concatenating with
                        ' "" turns a DBNull cell into a string before cSysnum converts it.
                        With MainRow.ChildBands(1).Rows(0).Cells("MJObjednat")
                            .Value = (cSysnum(MainRow.ChildBands(1).Rows(0).Cells("MJObjednat").Value & "") + (TotalAvailable - Allocated))
                        End With
                    End If
                ElseIf optPouzeDodavatele.Checked Then


                    ' Keyed by purchase price, so Values come out from cheapest to dearest. A
                    ' second supplier with exactly the same price is rejected by ContainsKey and
                    ' never gets any quantity.
                    Dim Suppliers As New SortedList(Of Double, Integer)
                    ' Allocated is still 0 here, so Remaining equals TotalAvailable; warehouse
                    ' stock is not used in this mode.
                    Dim Remaining As Double = TotalAvailable - Allocated
                    'If the remaining is zero or negative dont generate anything 
                    If (Remaining <= 0) Then
                        Continue For
                    End If

                    '1.) Generate supplier list
                    'we are not bothering with sklad values when only suppliers are used
                    For Each objRowDodavatel As UltraGridRow In MainRow.ChildBands(0).Rows
                        If Not IsDBNull(objRowDodavatel.Cells("NakupniCena").Value) And Not objRowDodavatel.Hidden Then
                            If (objRowDodavatel.Cells("NakupniCena").Value > 0 AndAlso Not (Suppliers.ContainsKey(objRowDodavatel.Cells("NakupniCena").Value))) Then
                                Suppliers.Add(objRowDodavatel.Cells("NakupniCena").Value, objRowDodavatel.Cells("ID_Dodavatel").Value)
                            End If
                        End If
                    Next

                    '2.) Satture list by key (buy price)
                    'List is naturaly stored by key

                    '3.) Order 

                    For Each Supplier As Integer In Suppliers.Values
                        For Each objRowDodavatel As UltraGridRow In MainRow.ChildBands(0).Rows
                            If (objRowDodavatel.Cells("ID_Dodavatel").Value = Supplier) Then
                                ' Without availability, the first row of the cheapest supplier
                                ' gets the whole remainder. GoTo neco then skips the rest of this
                                ' item, including the leftover step below.
                                If (Not (ZohlednitDostupost)) Then
                                    If (Remaining > 0) Then
                                        objRowDodavatel.Cells("MJObjednat").Value = Remaining
                                    End If
                                    GoTo neco
                                End If

                                If (TotalAvailable > Allocated) Then

                                    ' Takes the smaller of the supplier's stock and the remainder.
                                    ' Example: with Remaining 10, a cheapest supplier holding 4
                                    ' gets 4 (Remaining 6), and a next supplier holding 9 gets 6
                                    ' (Remaining 0). Suppliers with zero or empty stock get
                                    ' nothing here.
                                    If (cSysnum(objRowDodavatel.Cells("SklademDodavatel").Value & "")) >= Remaining Then
                                        objRowDodavatel.Cells("MJObjednat").Value = Remaining
                                        Allocated = TotalAvailable
                                        Remaining = TotalAvailable - Allocated
                                    ElseIf (cSysnum(objRowDodavatel.Cells("SklademDodavatel").Value & "")) < Remaining And cSysnum(objRowDodavatel.Cells("SklademDodavatel").Value & "") > 0 Then
                                        objRowDodavatel.Cells("MJObjednat").Value = objRowDodavatel.Cells("SklademDodavatel").Value
                                        Allocated += objRowDodavatel.Cells("SklademDodavatel").Value
                                        Remaining = TotalAvailable - Allocated
                                    End If
                                End If
                            End If
                        Next
                    Next

                    ' Whatever supplier stock could not cover is added to the first row of the
                    ' cheapest supplier, on top of what it already got. Example: with Remaining 10
                    ' and the only supplier holding 4, it ends with 4 + 6 = 10. With no priced
                    ' supplier, nothing is assigned.
                    If (Remaining > 0) Then
                        For Each objRowDodavatel As UltraGridRow In MainRow.ChildBands(0).Rows
                            If Suppliers.Values.Count > 0 AndAlso objRowDodavatel.Cells("ID_Dodavatel").Value = Suppliers.Values(0) Then

                                objRowDodavatel.Cells("MJObjednat").Value = cSysnum(objRowDodavatel.Cells("MJObjednat").Value & "") + Remaining
                                Exit For
                            End If
                        Next
                    End If
' Jump target that ends the current item's branch, so the outer loop continues with the next grid
' row.
neco:
                End If

            Next
            ' Exiting here still runs the Finally block.
            Exit Sub
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            ' Runs after both success and an exception, so the row state is refreshed even after a
            ' partial proposal.
            RefreshRowState()
        End Try

    End Sub

    Private Sub btnVytvorit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVytvorit.Click
        GenereteOrdres()
    End Sub

    ''' <summary>
    ''' Builds order items from the proposed quantities. Warehouse rows are added before supplier
    ''' rows for each item, and the finished list is handed to the confirmation form.
    ''' </summary>
    Private Sub GenereteOrdres()
        ' The four separation check boxes are read once and apply to the whole list.
        Dim OrderList As New OrderRequirement(chkSeparateGroup.Checked, chkSeparate1.Checked, chkSeparate2.Checked, chkSeparate3.Checked)

        ' Only rows visible under the current filter and with WorkStateID 0 are used. An empty
        ' state also counts, since Val("") is 0, so rows in any other state are left out.
        For Each objRowPolozka As UltraGridRow In grd.Rows
            'obsahuje ruzne objednane mnozstvi dodavatelu, skladu

            If objRowPolozka.IsFilteredOut = False And Val(objRowPolozka.Cells("WorkStateID").Value & "") = 0 Then
                'nejprve zbozi ze skladen
                For Each objRowSklad As UltraGridRow In objRowPolozka.ChildBands(1).Rows
                    ' A child row contributes only when both ID_Dodavatel and MJObjednat are set.
                    ' Rows cleared by NavrhnoutObjednavku therefore produce no item.
                    If Not IsDBNull(objRowSklad.Cells("ID_Dodavatel").Value) And Not IsDBNull(objRowSklad.Cells("MJObjednat").Value) Then
                        'vyhledej info o dodavateli
                        Dim SkladID As Integer
                        Dim SubGroupID As Integer
                        Dim ProductID As Integer
                        Dim SkladovaKartaID As Integer
                        Dim OrderItemID As Integer

                        Dim MnozstviMJ As Double
                        Dim CenaZaMJ As Double

                        Dim sGroup As String
                        Dim sInfo1 As String
                        Dim sInfo2 As String
                        Dim sInfo3 As String


                        SkladID = objRowSklad.Cells("ID_Sklad").Value

                        SubGroupID = Val(objRowPolozka.Cells("IDSkupina").Value & "")
                        ProductID = Val(objRowSklad.Cells("IDProdukt").Value & "")
                        ' The stock card is looked up by the product and the session's warehouse,
                        ' not by the row's ID_Sklad.
                        SkladovaKartaID = Warehouse.SkladoveKarty.Karta.GetID(ProductID, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                        OrderItemID = Val(objRowPolozka.Cells("IDPolozkaObjednavky").Value & "")
                        MnozstviMJ = cSysnum(objRowSklad.Cells("MJObjednat").Value & "")
                        CenaZaMJ = cSysnum(objRowSklad.Cells("Cena_MJ").Value & "")
                        sGroup = Trim(objRowPolozka.Cells("ObjednavkaSkupina").Value & "")
                        sInfo1 = Trim(objRowPolozka.Cells("CustomerInfo1").Value & "")
                        sInfo2 = Trim(objRowPolozka.Cells("CustomerInfo2").Value & "")
                        sInfo3 = Trim(objRowPolozka.Cells("CustomerInfo3").Value & "")

                        ' Warehouse-sourced item: supplier id -1, the source warehouse in SkladID,
                        ' and source OtherStock.
                        Dim item = New OrderObjects.GenOrderItem(SubGroupID, ProductID, SkladovaKartaID, MnozstviMJ, OrderItemID, CenaZaMJ, sGroup, sInfo1, sInfo2, sInfo3, -1, SkladID, OrderObjects.GenOrder.OrderSources.OtherStock)
                        OrderList.AddItem(item)


                    End If


                Next

                'potom zbozi od dodavatelu
                For Each objRowDodavatel As UltraGridRow In objRowPolozka.ChildBands(0).Rows
                    ' Same null checks as for warehouse rows.
                    If Not IsDBNull(objRowDodavatel.Cells("ID_Dodavatel").Value) And Not IsDBNull(objRowDodavatel.Cells("MJObjednat").Value) Then
                        'vyhledej info o dodavateli
                        Dim ProductID As Integer
                        Dim SkladovaKartaID As Integer
                        Dim OrderItemID As Integer
                        Dim DodavatelID As Integer
                        Dim SubGroupID As Integer

                        Dim MnozstviMJ As Double
                        Dim CenaZaMJ As Double

                        Dim sGroup As String
                        Dim sInfo1 As String
                        Dim sInfo2 As String
                        Dim sInfo3 As String


                        DodavatelID = objRowDodavatel.Cells("ID_Dodavatel").Value

                        SubGroupID = Val(objRowPolozka.Cells("IDSkupina").Value & "")
                        ProductID = Val(objRowDodavatel.Cells("IDProdukt").Value & "")
                        SkladovaKartaID = Warehouse.SkladoveKarty.Karta.GetID(ProductID, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                        OrderItemID = Val(objRowPolozka.Cells("IDPolozkaObjednavky").Value & "")
                        MnozstviMJ = cSysnum(objRowDodavatel.Cells("MJObjednat").Value & "")
                        CenaZaMJ = cSysnum(objRowDodavatel.Cells("Cena_MJ").Value & "")
                        sGroup = Trim(objRowPolozka.Cells("ObjednavkaSkupina").Value & "")
                        sInfo1 = Trim(objRowPolozka.Cells("CustomerInfo1").Value & "")
                        sInfo2 = Trim(objRowPolozka.Cells("CustomerInfo2").Value & "")
                        sInfo3 = Trim(objRowPolozka.Cells("CustomerInfo3").Value & "")

                        ' Supplier-sourced item: warehouse id -1 and source Supplier.
                        Dim item = New OrderObjects.GenOrderItem(SubGroupID, ProductID, SkladovaKartaID, MnozstviMJ, OrderItemID, CenaZaMJ, sGroup, sInfo1, sInfo2, sInfo3, DodavatelID, -1, OrderObjects.GenOrder.OrderSources.Supplier)
                        OrderList.AddItem(item)


                    End If

                Next

            End If

        Next

        'overeni a vystveni objednavek
        Dim frmSettings As New frmOrderManagerConfirmation(OrderList)
        ' Creating the orders and cleaning up after them happen when this child form closes, in
        ' frmOrderManagerCustomers_ChildClose.
        ChildManager.ShowForm(frmSettings)


    End Sub

#End Region

#Region "GUI"
    ''' <summary>
    ''' The button layout depends on this check box, so it is recomputed on every change.
    ''' </summary>
    Private Sub chkVybraneStredisko_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVybraneStredisko.CheckedChanged
        SetButtonLyout()
    End Sub

    ''' <summary>
    ''' Registers the form and fills the centre combo with the session's centre preselected. Errors
    ''' are shown in a message box and not rethrown.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            SystemResources.ResourceManager.RegisterForm(Me)

            Strediska.UI.FillListOfStrediska(cboStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            SetButtonLyout()

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba : " & ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    ''' <summary>
    ''' Button availability follows the grid selection.
    ''' </summary>
    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        SetButtonLyout()
    End Sub

    Private Sub IxlezaCaption1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub IxlezaCaption1_OnSearch()
        Nacist()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Nacist()
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    ''' <summary>
    ''' Passing True makes supplier-only mode respect supplier stock.
    ''' </summary>
    Private Sub btnNavrhJenSkladem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavrhJenSkladem.Click
        NavrhnoutObjednavku(True)
    End Sub

    ''' <summary>
    ''' Styles only rows of band index 1. Each named appearance is created the first time it is
    ''' needed and then shared by all such rows through the layout's Appearances collection.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

        'updatepredchoziho z deti
        If (e.Row.Band.Index = 1) Then

            ' The whole row is drawn in red when NakupniCena is greater than Cena_MJ.
            If (e.Row.Cells("NakupniCena").Value > e.Row.Cells("Cena_MJ").Value) Then
                If Not grd.DisplayLayout.Appearances.Exists("PodNakup") Then
                    Dim appPodnakup = New Infragistics.Win.Appearance("PodNakup")
                    appPodnakup.ForeColor = Drawing.Color.Red()
                    grd.DisplayLayout.Appearances.Add(appPodnakup)
                End If
                e.Row.Appearance = grd.DisplayLayout.Appearances("PodNakup")
            End If
            ' A warning icon marks the return-info cell when it holds any non-blank text.
            If (Trim(e.Row.Cells("Info_VraceniZbozi").Value & "")).Length > 0 Then
                If Not grd.DisplayLayout.Appearances.Exists("InfoVratky") Then
                    Dim appInfoVratky = New Infragistics.Win.Appearance("InfoVratky")
                    appInfoVratky.Image = My.Resources.Resources.Warning_16
                    grd.DisplayLayout.Appearances.Add(appInfoVratky)
                End If
                e.Row.Cells("Info_VraceniZbozi").Appearance = grd.DisplayLayout.Appearances("InfoVratky")
            End If

            ' A price icon marks the purchase price when BonusEnabled is 1.
            If (Val(e.Row.Cells("BonusEnabled").Value & "") = 1) Then
                If Not grd.DisplayLayout.Appearances.Exists("BonusInfo") Then
                    Dim appInfoVratky = New Infragistics.Win.Appearance("BonusInfo")
                    appInfoVratky.Image = My.Resources.Resources.price_16
                    grd.DisplayLayout.Appearances.Add(appInfoVratky)
                End If
                e.Row.Cells("NakupniCena").Appearance = grd.DisplayLayout.Appearances("BonusInfo")
            End If
        End If


    End Sub

    Private Sub cboStavZpracovani_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboStavZpracovani.EditorButtonClick

        ' Edit opens the work-state editor and refills the combo only when it returns a positive
        ' result.
        Select Case e.Button.Key
            Case "Edit"
                Dim Result As Integer = Odberatele.UI.ShowUIOrderWorkStates(-1)
                If Result > 0 Then
                    Odberatele.UI.FillListOfOrderWorkStates(cboStavZpracovani, -1000)
                End If

            Case "Go"
                ' Go resets the state to 0, the only state GenereteOrdres accepts. With a cell
                ' context only that row changes; otherwise every selected row does. Each change is
                ' committed to the grid row and written through Odberatele.Polozka.IDWorkState.
                If Not e.Context Is Nothing Then
                    If TypeOf e.Context Is UltraGridCell Then
                        Dim Cell As Infragistics.Win.UltraWinGrid.UltraGridCell = e.Context

                        Cell.Value = 0
                        Cell.Row.Update()

                        Odberatele.Polozka.IDWorkState(Cell.Row.Cells("IDPolozkaObjednavky").Value) = 0
                    Else
                        For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Selected.Rows
                            Dim Cell As UltraGridCell = Row.Cells("WorkStateID")

                            Cell.Value = 0
                            Cell.Row.Update()

                            Odberatele.Polozka.IDWorkState(Cell.Row.Cells("IDPolozkaObjednavky").Value) = 0
                        Next

                    End If
                End If


            ' Pause sets NaCekani in the same two ways as Go, for one cell or for all selected
            ' rows.
            Case "Pause"

                If Not e.Context Is Nothing Then
                    If TypeOf e.Context Is UltraGridCell Then

                        Dim Cell As Infragistics.Win.UltraWinGrid.UltraGridCell = e.Context

                        Cell.Value = Odberatele.Objekty.PolozkaObjednavkyInfo.eJobState.NaCekani
                        Cell.Row.Update()
                        Odberatele.Polozka.IDWorkState(Cell.Row.Cells("IDPolozkaObjednavky").Value) = Odberatele.Objekty.PolozkaObjednavkyInfo.eJobState.NaCekani
                    Else
                        For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Selected.Rows
                            Dim Cell As UltraGridCell = Row.Cells("WorkStateID")

                            Cell.Value = Odberatele.Objekty.PolozkaObjednavkyInfo.eJobState.NaCekani
                            Cell.Row.Update()
                            Odberatele.Polozka.IDWorkState(Cell.Row.Cells("IDPolozkaObjednavky").Value) = Odberatele.Objekty.PolozkaObjednavkyInfo.eJobState.NaCekani
                        Next


                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Applies the chosen state to every selected row, both in the grid and through
    ''' Odberatele.Polozka.IDWorkState.
    ''' </summary>
    Private Sub cboStavZpracovani_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStavZpracovani.ValueChanged
        Dim Cell As UltraGridCell
        If Not Loaded Then Exit Sub

        For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Selected.Rows
            Cell = Row.Cells("WorkStateID")

            Cell.Value = cboStavZpracovani.SelectedItem.DataValue
            Cell.Row.Update()

            Odberatele.Polozka.IDWorkState(Cell.Row.Cells("IDPolozkaObjednavky").Value) = cboStavZpracovani.SelectedItem.DataValue

        Next


    End Sub


    ''' <summary>
    ''' Reacts only to the confirmation form closing with OK; any other child form or result is
    ''' ignored.
    ''' </summary>
    Private Sub frmOrderManagerCustomers_ChildClose(ByRef f As Ixleza.Controls.IForm, ByVal r As System.Windows.Forms.DialogResult) Handles MyBase.ChildClose

        If TypeOf f Is frmOrderManagerConfirmation AndAlso r = DialogResult.OK Then
            TryCast(f, frmOrderManagerConfirmation).OrderList.ListOfOrders.Clear()
            ' If requested, each created order id is opened in its own order window before the ids
            ' are cleared.
            If TryCast(f, frmOrderManagerConfirmation).chkOpenOrders.Checked Then
                For Each orderid As Integer In TryCast(f, frmOrderManagerConfirmation).OrderIDs
                    Dodavatele.Objednavka.GetInterface.Open(Me, orderid)
                Next
            End If

            For Each ord As OrderObjects.GenOrder In TryCast(f, frmOrderManagerConfirmation).OrderList.ListOfOrders
                ord.Items.Clear()
            Next
            TryCast(f, frmOrderManagerConfirmation).OrderIDs.Clear()

            ' Reloads the grid so that the processed items reflect their new state.
            Nacist()
        End If

    End Sub
#End Region

End Class
