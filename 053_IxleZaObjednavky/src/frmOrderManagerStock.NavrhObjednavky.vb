' Proposes purchase quantities for the products in a hierarchical grid and turns them into order
' requests for suppliers and other warehouses. Each top-level row is a product. Its shortfall
' against its minimum or maximum is spread over its child rows: ChildBands(1) rows carry ID_Sklad
' and a Skladem quantity, and ChildBands(0) rows carry ID_Dodavatel and a NakupniCena price. The
' proposal writes only MJObjednat cells. GenereteOrdres then reads every non-null child MJObjednat
' into an OrderRequirement and shows a confirmation form, whose OK close opens the created orders
' on request and reloads the grid through Nacist.
Imports IxleZa.Controls
Imports System.Reflection
Imports IxleZa.Objednavky.OrderObjects
Imports Core
Imports Core.NETCore.Database
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmOrderManagerStock
    Inherits IxleZa.Controls.IForm

    ''' <summary>
    ''' NavrhnoutObjednavku returns at once while this is False.
    ''' </summary>
    Private Loaded As Boolean = False
    Private IsWorking As Boolean = False
    Private UIProgressUseQuality As Boolean = False

    ''' <summary>
    ''' Computes each product's shortfall and distributes it by the checked option.
    ''' optPrednostnePobocky fills from warehouse rows first and gives the rest to the cheapest
    ''' supplier. optVsePobocky fills from warehouse rows and piles any rest onto the first one.
    ''' optPouzeDodavatele uses suppliers only. The two flags act only in the supplier-only branch:
    ''' ZohlednitDostupost caps each supplier at its Skladem, and ObjednatCoZbyvaPokudNeniSkladem
    ''' then gives the uncovered rest to the cheapest supplier.
    ''' </summary>
    Private Sub NavrhnoutObjednavku(ByVal ZohlednitDostupost As Boolean, ByVal ObjednatCoZbyvaPokudNeniSkladem As Boolean)
        ' The guard comes before TaskShow, so the task indicator is never shown without the
        ' Finally that hides it.
        If Loaded = False Then Exit Sub
        NETCore.UserInterface.UI.TaskShow(Me, "Návrh objednávky", "Probíhá návrh objednávky...", "")

        lstFilterBrands.ViewSettingsDetails.ImageSize = Size.Empty
        Try
            Dim ch As UltraGridRow
            Dim dblMJObjednat_I As Double
            Dim dblMJObjednano As Double
            Dim dbSKL As Double
            Dim dblMJObjednat As Double
            Dim pvd As UltraGridRow
            Dim pvdl As Integer
            Dim bst As UltraGridRow
            Dim bst_I As Double
            Dim bonus As UltraGridRow
            Dim secnd As UltraGridRow
            Dim mjo As UltraGridRow
            Dim cena As System.Collections.Generic.SortedList(Of Double, Integer)
            Dim cnas As Double

            Dim l2 As UltraGridRow
            Dim secnd2 As UltraGridRow
            For Each ch In grd.Rows
                dblMJObjednat_I = 0
                ' Covered quantity is the remaining amount plus what is already ordered plus
                ' substitutes when present. Example: MJMin 20, MJZustatek 5, MJObjednano 3,
                ' MJNahrady 2 gives 20 - 10 = 10 to order. With neither proposal option checked
                ' the target stays 0. A zero or negative target is still written to the cell, but
                ' every branch below then skips the product, since each acts only while the target
                ' exceeds dbSKL.
                dblMJObjednano = ch.Cells("MJZustatek").Value + ch.Cells("MJObjednano").Value
                If IsDBNull(ch.Cells("MJNahrady").Value) = False Then dblMJObjednano += ch.Cells("MJNahrady").Value
                If optNavrhDoMinima.Checked Then
                    'vypocet objednavky na minimum
                    dblMJObjednat_I = ch.Cells("MJMin").Value - dblMJObjednano
                    ch.Cells("MJObjednat").Value = dblMJObjednat_I
                End If
                If optNavrhDoMaxima.Checked Then
                    'vypocet objednavky na maximum
                    dblMJObjednat_I = ch.Cells("MJMax").Value - dblMJObjednano
                    ch.Cells("MJObjednat").Value = dblMJObjednat_I
                End If
                ' dbSKL accumulates how much of this product's target has already been assigned to
                ' child rows.
                dbSKL = 0

                ' Old proposals in both child bands are reset first, so a rerun never mixes old
                ' and new quantities; DBNull also keeps GenereteOrdres from picking these rows up.
                For Each secnd In ch.ChildBands(1).Rows
                    secnd.Cells("MJObjednat").Value = DBNull.Value
                Next
                For Each secnd2 In ch.ChildBands(0).Rows
                    secnd2.Cells("MJObjednat").Value = DBNull.Value
                Next
                If optPrednostnePobocky.Checked = True Then
                    ' Visible warehouse rows are filled in grid order. Example: target 10, first
                    ' row Skladem 4, second 8: the first gets 4 (dbSKL 4), the second gets 6 and
                    ' dbSKL jumps to 10, so all later rows are passed over.
                    For Each bst In ch.ChildBands(1).Rows
                        bst_I = dblMJObjednat_I - dbSKL

                        If dblMJObjednat_I > dbSKL And Not bst.Hidden Then 'chci objednat 
                            If bst.Cells("Skladem").Value >= bst_I Then 'na skladu pobocky je dost 
                                bst.Cells("MJObjednat").Value = bst_I
                                dbSKL = dblMJObjednat_I
                            ElseIf bst.Cells("Skladem").Value < bst_I Then
                                bst.Cells("MJObjednat").Value = bst.Cells("Skladem").Value
                                dbSKL += bst.Cells("Skladem").Value
                            End If
                        End If
                    Next
                    If dblMJObjednat_I > dbSKL Then

                        'Objednat po dodavateli
                        Dim lcena As Double = 99999999999
                        Dim lcena_L As Integer = -1

                        For Each bonus In ch.ChildBands(0).Rows
                            If Not IsDBNull(bonus.Cells("NakupniCena").Value) And Not bonus.Hidden Then
                                If bonus.Cells("NakupniCena").Value > 0 And bonus.Cells("NakupniCena").Value < lcena Then
                                    lcena = bonus.Cells("NakupniCena").Value
                                    lcena_L = bonus.Cells("ID_Dodavatel").Value
                                End If
                            End If
                        Next

                        If lcena < 99999999999 And Not lcena_L = -1 Then


                            ' Every row with the chosen supplier ID receives the remainder,
                            ' whether hidden or not.
                            For Each l2 In ch.ChildBands(0).Rows
                                If l2.Cells("ID_Dodavatel").Value = lcena_L Then
                                    l2.Cells("MJObjednat").Value = dblMJObjednat_I - dbSKL
                                End If
                            Next
                        End If
                    End If
                ElseIf optVsePobocky.Checked = True Then

                    For Each pvd In ch.ChildBands(1).Rows
                        dblMJObjednat = dblMJObjednat_I - dbSKL
                        If dblMJObjednat_I > dbSKL And Not pvd.Hidden Then 'chci objednat 
                            If pvd.Cells("Skladem").Value >= dblMJObjednat Then 'na skladu pobocky je dost 
                                pvd.Cells("MJObjednat").Value = dblMJObjednat
                                dbSKL = dblMJObjednat_I
                            ElseIf pvd.Cells("Skladem").Value < dblMJObjednat Then
                                pvd.Cells("MJObjednat").Value = pvd.Cells("Skladem").Value
                                dbSKL += pvd.Cells("Skladem").Value
                            End If

                        End If

                    Next
                    ' Fully covered by warehouse stock, so nothing is left to place.
                    If dblMJObjednat_I <= dbSKL Then
                        GoTo PREJDI_NA_DALSI
                    End If
                    ' The uncovered rest is added on top of Rows(0)'s own allocation, even beyond
                    ' its Skladem.
                    If ch.ChildBands(1).Rows.VisibleRowCount > 0 Then
                        ch.ChildBands(1).Rows(0).Cells("MJObjednat").Value = cSysnum(ch.ChildBands(1).Rows(0).Cells("MJObjednat").Value & "") + (dblMJObjednat_I - dbSKL)
                    End If
                ElseIf optPouzeDodavatele.Checked = True Then

                    ' A fresh sorted list per product, ordered by ascending key.
                    cena = New System.Collections.Generic.SortedList(Of Double, Integer)
                    ' dbSKL is still 0 here, so cnas equals the full target.
                    cnas = dblMJObjednat_I - dbSKL
                    If cnas <= 0 Then GoTo PREJDI_NA_DALSI
                    For Each mjo In ch.ChildBands(0).Rows
                        If Not IsDBNull(mjo.Cells("NakupniCena").Value) And Not mjo.Hidden Then
                            If mjo.Cells("NakupniCena").Value > 0 Then
                                ' The key is price plus supplier ID × 1e-12, so suppliers with the
                                ' same price get distinct keys ordered by ID, while the same
                                ' supplier at the same price is added once. Example: price 100 for
                                ' suppliers 7 and 9 gives keys 100.000000000007 and
                                ' 100.000000000009. The values hold the supplier IDs.
                                If Not cena.ContainsKey(mjo.Cells("NakupniCena").Value + mjo.Cells("ID_Dodavatel").Value * 0.000000000001) Then cena.Add(mjo.Cells("NakupniCena").Value + mjo.Cells("ID_Dodavatel").Value * 0.000000000001, mjo.Cells("ID_Dodavatel").Value)
                            End If
                        End If
                    Next
                    ' Suppliers are visited cheapest first, each matched to its grid rows by ID.
                    For Each pvdl In cena.Values
                        For Each bonus In ch.ChildBands(0).Rows
                            If bonus.Cells("ID_Dodavatel").Value = pvdl Then
                                'Objednat po dodavateli
                                'nejdriv objednat skladem: 

                                If ZohlednitDostupost = False Then
                                    'Objednat bez ohledu na dostupost
                                    If cnas > 0 Then bonus.Cells("MJObjednat").Value = cnas
                                    GoTo PREJDI_NA_DALSI
                                Else
                                    If dblMJObjednat_I > dbSKL Then 'chci objednat 
                                        ' Because cnas equals the target, cnas - dbSKL is the part
                                        ' still open. Example: need 10, cheapest supplier Skladem
                                        ' 6, next 8: the first gets 6, the second 4. A supplier
                                        ' with no or zero stock gets nothing.
                                        If cSysnum(bonus.Cells("Skladem").Value & "") >= cnas - dbSKL Then 'na skladu pobocky je dost 
                                            bonus.Cells("MJObjednat").Value = cnas - dbSKL
                                            dbSKL = dblMJObjednat_I
                                        ElseIf cSysnum(bonus.Cells("Skladem").Value & "") < cnas - dbSKL And cSysnum(bonus.Cells("Skladem").Value & "") > 0 Then
                                            bonus.Cells("MJObjednat").Value = bonus.Cells("Skladem").Value
                                            dbSKL += bonus.Cells("Skladem").Value
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    Next
                    ' The part no supplier stock could cover is added to the cheapest supplier's
                    ' first row, on top of what it already received. The Count check keeps
                    ' Values(0) from being read when no supplier had a positive price.
                    If ObjednatCoZbyvaPokudNeniSkladem And cnas > dbSKL Then
                        For Each supplierRow As UltraGridRow In ch.ChildBands(0).Rows
                            If cena.Values.Count > 0 AndAlso supplierRow.Cells("ID_Dodavatel").Value = cena.Values(0) Then
                                'Objednat po dodavateli
                                supplierRow.Cells("MJObjednat").Value = cSysnum(supplierRow.Cells("MJObjednat").Value & "") + (cnas - dbSKL)
                                Exit For
                            End If
                        Next
                    End If
                End If
' The label sits at the end of the loop body, so each GoTo moves on to the next product.
PREJDI_NA_DALSI:
            Next

        Catch ex As Exception
            ' An error stops the pass; products already processed keep their new proposals.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Being in Finally, the row state refresh and task hiding also run after an exception.
            RefreshRowState()
            NETCore.UserInterface.UI.TaskHide()
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then turns every proposed child quantity into a GenOrderItem and
    ''' hands the collected OrderRequirement to the confirmation form.
    ''' </summary>
    Private Sub GenereteOrdres()

        If UI.MsgboxTranslated("Vytvořit objednávky u dodavatelů?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim oReqs As New OrderRequirement(False, False, False, False)

        For Each ch As UltraGridRow In grd.Rows
            ' Only the product's filter state is checked; its child rows are read even when
            ' hidden.
            If ch.IsFilteredOut Then Continue For
            For Each bst As UltraGridRow In ch.ChildBands(1).Rows
                ' Only null values are excluded, so a row is collected whenever the proposal wrote
                ' any value into it. Warehouse rows must also carry a supplier ID.
                If IsDBNull(bst.Cells("ID_Dodavatel").Value) = False And IsDBNull(bst.Cells("MJObjednat").Value) = False Then
                    Dim StockID As Integer = bst.Cells("ID_Sklad").Value 'ID_Sklad

                    Dim GenGIndex As Integer = Val(ch.Cells("IDSkupina").Value & "") 'ID_Skupina
                    Dim PID As Integer = Val(bst.Cells("IDProdukt").Value & "")  'ID_Produkt

                    ' The stock card is looked up in the session's warehouse, not in the one
                    ' selected in cboSklad.
                    Dim GenSKIndex As Integer = NETCore.Warehouse.SkladoveKarty.Karta.GetID(PID, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                    Dim GenSIndex As Integer = -1            'ID_Sazba
                    Dim GenQty As Double = cSysnum(bst.Cells("MJObjednat").Value & "") 'Pocet MJ
                    Dim GenPrice As Double = cSysnum(bst.Cells("Cena_MJ").Value & "") 'CenaMJ
                    Dim GenPriceTotal As String = "" 'Cena celkem za MJ
                    Dim GenPrice_All As String = "" 'Cena celkem 
                    Dim GenVatIDSazba As String = "" 'Sazba DPH
                    Dim GenNameMJ As String = "" 'NÁZEV MJ
                    ' A warehouse item has no supplier (-1), carries StockID, is priced from
                    ' Cena_MJ and uses the OtherStock source.
                    Dim item As New GenOrderItem(GenGIndex, PID, GenSKIndex, GenQty, GenSIndex, GenPrice, GenPriceTotal, GenPrice_All, GenVatIDSazba, GenNameMJ, -1, StockID, GenOrder.OrderSources.OtherStock)
                    oReqs.AddItem(item)
                End If
            Next

            For Each bonus As UltraGridRow In ch.ChildBands(0).Rows
                If IsDBNull(bonus.Cells("ID_Dodavatel").Value) = False And IsDBNull(bonus.Cells("MJObjednat").Value) = False Then
                    Dim SupplierID As Integer = bonus.Cells("ID_Dodavatel").Value 'ID_Dodavatel
                    Dim GenGIndex As Integer = Val(ch.Cells("IDSkupina").Value & "") 'ID_Skupina
                    Dim PID As Integer = Val(bonus.Cells("IDProdukt").Value & "")  'ID_Produkt
                    Dim GenSKIndex As Integer = NETCore.Warehouse.SkladoveKarty.Karta.GetID(PID, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                    Dim GenSIndex As Integer = -1            'ID_Sazba
                    Dim GenQty As Double = cSysnum(bonus.Cells("MJObjednat").Value & "") 'Pocet MJ
                    Dim GenPrice As Double = cSysnum(bonus.Cells("NakupniCena").Value & "") 'CenaMJ
                    Dim GenPriceTotal As String = "" 'Cena celkem za MJ
                    Dim GenPrice_All As String = "" 'Cena celkem 
                    Dim GenVatIDSazba As String = "" 'Sazba DPH
                    Dim GenNameMJ As String = "" 'NÁZEV MJ
                    ' A supplier item carries SupplierID, has no stock (-1), is priced from
                    ' NakupniCena and uses the Supplier source.
                    Dim item As New GenOrderItem(GenGIndex, PID, GenSKIndex, GenQty, GenSIndex, GenPrice, GenPriceTotal, GenPrice_All, GenVatIDSazba, GenNameMJ, SupplierID, -1, GenOrder.OrderSources.Supplier)
                    oReqs.AddItem(item)
                End If
            Next
        Next
        ' The outcome comes back through the ChildClose handler below.
        Dim frm As New frmOrderManagerConfirmation(oReqs)
        ChildManager.ShowForm(frm)
    End Sub

    Private Sub IxlezaCaption1_OnSearch()
        Nacist()
    End Sub
    ''' <summary>
    ''' Registers the form, hides the Relation1 column, fills cboSklad with the session warehouse
    ''' preselected and sets the initial button state.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        NETCore.SystemResources.ResourceManager.RegisterForm(CType(Me, IForm))
        CtlVzhled1.HiddenColumns = "Relation1"
        Dim opts As New Core.NETCore.Warehouse.UI.WarehouseListOptions
        opts.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad

        Core.NETCore.Warehouse.UI.SeznamSkladu(cboSklad, opts)

        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Showing items under maximum forces the maximum proposal and locks out the minimum one;
    ''' unchecking re-enables minimum without changing the selection.
    ''' </summary>
    Private Sub optDoMaxima_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optZobrazPodMaximem.CheckedChanged
        If optZobrazPodMaximem.Checked = True Then
            optNavrhDoMinima.Enabled = False
            optNavrhDoMaxima.Checked = True
        Else
            optNavrhDoMinima.Enabled = True
        End If
    End Sub

    Private Sub OptDoMinima_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptZobrazPodMinimem.CheckedChanged
        ' Unlike the maximum handler, this only selects the minimum proposal and leaves the
        ' maximum option enabled.
        If OptZobrazPodMinimem.Checked = True Then optNavrhDoMinima.Checked = True
    End Sub

    Private Sub btnVytvoritObjednavku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVytvoritObjednavku.Click
        GenereteOrdres()
    End Sub

    Private Sub btnNavrh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavrh.Click
        ' Cheapest supplier takes the whole quantity, ignoring stock.
        NavrhnoutObjednavku(False, False)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Nacist()
    End Sub

    Private Sub btnNavrhJenSkladem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavrhJenSkladem.Click
        ' Supplier quantities are capped at their stock; any rest stays unordered.
        NavrhnoutObjednavku(True, False)
    End Sub

    Private Sub btnNavrhJenSklademPlusCena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavrhJenSklademPlusCena.Click
        ' Stock first, then any rest goes to the cheapest supplier.
        NavrhnoutObjednavku(True, True)
    End Sub
  
    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        SetButtonLayout()
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        grd.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand
        ' BeginUpdate/EndUpdate suppress repainting while every row is expanded.
        grd.BeginUpdate()
        grd.Rows.ExpandAll(False)
        grd.EndUpdate()
    End Sub

    ''' <summary>
    ''' Each named appearance is created on first need and then shared through the layout's
    ''' collection, so rows reuse one instance.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

        If e.Row.Band.Index = 0 Then
            ' Products already on order get the green icon in their MJObjednat cell.
            If cSysnum(e.Row.Cells("MJObjednano").Value & "") > 0 Then

                If grd.DisplayLayout.Appearances.Exists("OrderInf") = False Then
                    Dim app As New Infragistics.Win.Appearance("OrderInf")
                    app.Image = My.Resources.Resources.process_green_16
                    grd.DisplayLayout.Appearances.Add(app)
                End If
                e.Row.Cells("MJObjednat").Appearance = grd.DisplayLayout.Appearances("OrderInf")

            End If
        End If

        ' Band.Index counts bands across the whole grid; band 1 is the one holding NakupniCena and
        ' BonusEnabled, the rows the proposal reaches through ChildBands(0).
        If e.Row.Band.Index = 1 Then
            If (Val(e.Row.Cells("BonusEnabled").Value & "") = 1) Then
                If grd.DisplayLayout.Appearances.Exists("BonusInfo") = False Then
                    Dim app As New Infragistics.Win.Appearance("BonusInfo")
                    app.Image = My.Resources.Resources.price_16

                    grd.DisplayLayout.Appearances.Add(app)
                End If

                e.Row.Cells("NakupniCena").Appearance = grd.DisplayLayout.Appearances("BonusInfo")
            End If
        End If

    End Sub

    ''' <summary>
    ''' After an OK close of the confirmation form, opens the created orders if requested, clears
    ''' its order state and reloads the grid; any other result leaves everything as it is.
    ''' </summary>
    Private Sub frmOrderManagerStock_ChildClose(ByRef frm As Ixleza.Controls.IForm, ByVal res As System.Windows.Forms.DialogResult) Handles Me.ChildClose

        If TypeOf frm Is frmOrderManagerConfirmation Then
            If res = Windows.Forms.DialogResult.OK Then
                With CType(frm, frmOrderManagerConfirmation)
                    .OrderList.ListOfOrders.Clear()
                    If .chkOpenOrders.Checked = True Then
                        Dim ID As Integer
                        ' OrderIDs is read here before it is cleared below, so this step must come
                        ' first.
                        For Each ID In .OrderIDs
                            NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me, ID)
                        Next
                    End If

                    Dim ord As IxleZa.Objednavky.OrderObjects.GenOrder
                    For Each ord In .OrderList.ListOfOrders
                        ord.Items.Clear()
                    Next
                    .OrderIDs.Clear()
                End With


                ' Reloading shows the quantities just ordered and clears the previous proposal.
                Nacist()
            End If
        End If

    End Sub


End Class
