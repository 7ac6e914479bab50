' Handles the toolbar of the order-issuing form. The ToolClick handler dispatches on the tool key
' to release, commit, cancel, delete, print, export, product-replacement and navigation actions.
' Most of these act on the grid's selected rows and reload the grid through Nacist when they
' finish. Helper routines recurse through group-by rows so that actions on a grouped row reach the
' leaf item rows. The customer print path sets the shared fields iPrintZakaznikIDKontakt and
' iPrintZakaznikPocet before walking the grid, and the walk reads them, so they must be set first.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors
Imports InterfaceDefinition
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Exporting
Imports Core.NETCore.Objednavky
Imports Core.NETCore.Objednavky.AutoFinisher
Imports Core.NETCore.Objednavky.Odberatele
Imports Core.NETCore.Produkty
Imports Core.NETCore.Users
Imports Core.NETCore.Warehouse.SkladoveKarty
Imports IxleZa.Vydej.Objednavky

Partial Public Class FrmVydejObjednavek
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Dispatches every tool on its Key. Exceptions from any branch go to ErrorHandler instead of
    ''' propagating, and the Finally block calls Set_Tlacitka after every click, including early
    ''' Exit Sub paths and errors. Keys with no matching case fall into Case Else and do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "ReleaseOrders"
                    ' A failed access check exits before any dialog opens, and the Finally block
                    ' still refreshes the buttons.
                    If AccessRightManager.OveritOpravneni(81002) = False Then Exit Sub
                    ' The release dialog is scoped to the current session's centre and warehouse.
                    ' Only a True result shows the confirmation and reloads the grid.
                    If AutoReleaseUI.ReleaseOrdersDialog(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = True Then
                        Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information, Nothing, "")
                        Call Nacist()
                    End If

                Case "CommitReleases"
                    If AccessRightManager.OveritOpravneni(81002) = False Then Exit Sub
                    Dim frm As New frmCommitRelease
                    Dim res As DialogResult = frm.ShowDialog
                    ' Any result other than OK leaves the grid as it is, with no reload.
                    If res = DialogResult.OK Then
                        Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information, Nothing, "")
                        Call Nacist()
                    End If
                Case "ClearReleaseStatus"
                    If AccessRightManager.OveritOpravneni(81002) = False Then Exit Sub
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu zrušit příznak vychystání u označených položek?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        Dim IDPolozka As Int32
                        ' SelectedIDs gives the ID_Polozka of each selected row. For each item the
                        ' release record is cleared first, then the item's released flag is set to
                        ' False, so both are reset.
                        For Each IDPolozka In Me.Grd.SelectedIDs("ID_Polozka")
                            Call NETCore.Objednavky.AutoRelease.ClearRelease(IDPolozka)
                            NETCore.Objednavky.Odberatele.Polozka.JeVychystano(IDPolozka) = False
                        Next
                        Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.OkOnly, Nothing, "")
                        Call Nacist()
                    End If
                Case "Add"
                    ' Only the first selected row decides the path. Appending "" and applying Val
                    ' turns a Null cell into 0, so Null gives 0 and takes the normal issue path,
                    ' while 1 takes the inter-branch transfer path.
                    If Val(Me.Grd.Selected.Rows(0).Cells("Meziskladova").Value & "") = 1 Then
                        If Ixleza.Controls.UI.MsgboxTranslated("Je označena mezipobočková objednávka. Přejete si vytvořit skladový převod označených položek?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                            ' Rows leave the grid only when the transfer reports True. Deleting
                            ' row 0 repeatedly removes the whole selection without a prompt.
                            If VytvoritPrevodMeziPobockami() = True Then
                                Do While Me.Grd.Selected.Rows.Count > 0
                                    Me.Grd.Selected.Rows(0).Delete(False)
                                Loop
                            End If
                        End If
                        ' Leaves whether or not the user agreed, so the issue dialog never opens
                        ' for an inter-branch selection.
                        Exit Sub
                    End If
                    ' The finisher takes the contact of the first selected row, and every selected
                    ' row is then added to it as an item.
                    Dim Vychystavac As New FrmVydejObjednavekInfo.OrderFinisher(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value)

                    For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.Grd.Selected.Rows
                        ' Builds a snapshot item from each row's quantities, prices and states.
                        ' IDVychystano = 1 maps to ITEM_RELEASED, and any other value, Null
                        ' included, maps to ITEM_NOT_STARTED.
                        Dim prepareUnit As New NETCore.Objednavky.AutoFinisher.OrderFinisherItem(Row.Cells("ID_Polozka").Value, Row.Cells("ID").Value, Row.Cells("ID_Produkt").Value, Row.Cells("Mnozstvi_Objednano").Value, Row.Cells("MnozstviZbyvaDodat").Value, Row.Cells("AvailQty").Value, Row.Cells("Mnozstvi_Skladem").Value, Row.Cells("Mnozstvi_Zruseno").Value, Row.Cells("Mnozstvi_Dodano").Value, Trim(Row.Cells("Cislo_Objednavky").Value & ""), Trim(Row.Cells("Poznamka").Value & ""), Row.Cells("AvailState").Value, CType(IIf(Val(Row.Cells("IDVychystano").Value & "") = 1, OrderReleaseStates.ITEM_RELEASED, OrderReleaseStates.ITEM_NOT_STARTED), OrderReleaseStates), Val(Row.Cells("ID_OdeslaniZpusob").Value & ""), Row.Cells("Cena").Value, Row.Cells("ReleasedQtyCurrent").Value, Row.Cells("ReleasedQtyCurrentCommited").Value, Row.Cells("ReleasedQty").Value, Row.Cells("Datum").Value, Row.Cells("ObjDodav").Value, Row.Cells("IDTypPolozky").Value, Row.Cells("ID_IsWaiting").Value, Row.Cells("HasDocumentAlready").Value)
                        prepareUnit.UnitPrice = Row.Cells("CenaMJ").Value
                        prepareUnit.EndUnitPrice = Row.Cells("MOCCenaMJ").Value
                        prepareUnit.VAT = Row.Cells("SazbaDPH").Value
                        ' If any item reports IsChanged, the whole action stops before anything is
                        ' locked or shown, and the user is asked to refresh the list.
                        If prepareUnit.IsChanged = False Then
                            Vychystavac.Items.Add(prepareUnit.ID, prepareUnit)
                        Else
                            Ixleza.Controls.UI.MsgboxTranslated("Položka " & prepareUnit.Cislo & " " & prepareUnit.BrandName & " byla změněna jiným uživatele. Aktualizujte seznam.", vbInformation, Nothing, "")
                            Exit Sub
                        End If
                    Next

                    ' One lock check covers all collected item IDs at once. If any of them is
                    ' locked, the action stops before LockItems runs.
                    If NETCore.SystemRecordLocking.RecordLock.Locked(GlobalEnums.Tables.Objednavka_polozka, Vychystavac.IDs) = True Then
                        Ixleza.Controls.UI.MsgboxTranslated("Některé nebo všechny položky jsou právě zpracovávány jiným uživatelem. Operaci nelze dokončit.", MsgBoxStyle.Exclamation, Nothing, "")
                        Exit Sub
                    End If

                    ' Locks are taken only after the change check and the lock check have both
                    ' passed.
                    Vychystavac.LockItems()

                    Dim Frm As New FrmVydejObjednavekInfo(Vychystavac)
                    Dim ResultFrm As DialogResult = Frm.ShowDialog
                    ' After OK, rows whose item left ITEM_NOT_STARTED are removed from the grid.
                    ' Items that were not prepared are only deselected and stay visible.
                    If ResultFrm = DialogResult.OK Then
                        Do While Me.Grd.Selected.Rows.Count > 0
                            If Vychystavac.Items.ContainsKey(Me.Grd.Selected.Rows(0).Cells("ID_Polozka").Value) = True Then
                                If Vychystavac.Items.Item(Me.Grd.Selected.Rows(0).Cells("ID_Polozka").Value).ItemPrepareState <> OrderPreparingStates.ITEM_NOT_STARTED Then
                                    Me.Grd.Selected.Rows(0).Delete(False) 'vymažu jen vychystane
                                Else
                                    Me.Grd.Selected.Rows(0).Selected = False
                                End If
                            End If
                        Loop
                    End If

                    ' The info form is disposed whatever the dialog result.
                    If Frm IsNot Nothing Then Frm.Dispose()

                Case "Print"
                    ' The print form receives this form's Tag and must be loaded with Nacist
                    ' before it is shown.
                    Dim Frm As New Tisk_Realizace
                    Frm.Tag = Me.Tag
                    Frm.Nacist()
                    Call Frm.ShowDialog()
                    If Frm IsNot Nothing Then Frm.Dispose() : Frm = Nothing
                Case "PrintZakaznik"
                    ' The customer print uses the contact of the first selected row.
                    Call PrintZakaznik(Me.Grd.Selected.Rows(0).Cells("ID_Kontakt").Value)
                Case "Export"
                    DataExporter.ExportGrid(Me.Grd)
                Case "Edit"
                    Objednavka.GetInterface.Open(Me.Grd.Selected.Rows(0).Cells("ID").Value)
                Case "Aktualizovat"
                    Call Nacist()
                Case "ChangeSupplier"
                    ' vymena dodavatele
                    Dim IDP As Integer = Me.Grd.Selected.Rows(0).Cells("ID_Produkt").Value
                    ' The product group is derived from the selected product, and it is the group
                    ' that is passed to the candidate listing.
                    Dim IDSG As Integer = Produkt.IDSkupina(Me.Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "")
                    Dim IDOdberatel As Integer = Me.Grd.Selected.Rows(0).Cells("ID_Kontakt").Value
                    Dim IDPrijemce As Integer = Me.Grd.Selected.Rows(0).Cells("ID_Prijemce").Value
                    ' List_Produkty returns a count. With zero the replacement dialog is not
                    ' opened, and a positive count is passed on to frmZamenaPolozky.
                    Dim iRows As Integer = Core.NETCore.Produkty.UI.List_Produkty(IDSG, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True, IDP, IDOdberatel, True, True, True)
                    If iRows > 0 Then
                        Dim Frm As New frmZamenaPolozky(Me.Grd.Selected.Rows(0).Cells("ID_Polozka").Value, IDOdberatel, IDPrijemce, iRows)
                        Dim res As DialogResult = Frm.ShowDialog
                        ' Only OK reloads the grid. The form is disposed either way.
                        If res = Windows.Forms.DialogResult.OK Then Call Nacist()
                        If Frm IsNot Nothing Then Frm.Dispose() : Frm = Nothing
                    End If
                Case "ViewAll"
                    ' These view tools do nothing while iLoaed is False.
                    If iLoaed = False Then Exit Sub
                    Call SetHiddenRows()
                Case "GroupBy"
                    If iLoaed = False Then Exit Sub
                    Call Nacist()
                Case "SearchReplacing"
                    Dim IDPolozka As Integer = Me.Grd.Selected.Rows(0).Cells("ID_Polozka").Value
                    Dim IDSkupina As Integer = Produkt.IDSkupina(Me.Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "")
                    Dim IDKontakt As Integer = Me.Grd.Selected.Rows(0).Cells("ID_Kontakt").Value
                    Dim IDPrijemce As Integer = Me.Grd.Selected.Rows(0).Cells("ID_Prijemce").Value
                    ' GetReplacement yields a product ID. Only a positive ID is applied, and the
                    ' item's remaining quantity to deliver, converted by cSysnum, is passed to
                    ' UpdateItemIDProduct along with it.
                    Dim IDNewProd As Integer = Core.NETCore.Produkty.Skupina.GetNew.GetReplacement(IDSkupina, IDKontakt, IDPrijemce)
                    Dim mnozstvi As Double = NETCore.Database.cSysnum(Me.Grd.Selected.Rows(0).Cells("MnozstviZbyvaDodat").Value)
                    If IDNewProd > 0 Then
                        Call UpdateItemIDProduct(IDPolozka, IDNewProd, IDKontakt, IDPrijemce, mnozstvi)
                        Call Nacist()
                    End If
                Case "Odstranit"
                    Call Delete()
                Case "ExpandAll"
                    Me.Grd.Rows.ExpandAll(False)
                Case "CollapseAll"
                    Me.Grd.Rows.CollapseAll(False)
                Case "Priprava"
                    If NETCore.Objednavky.AutoFinisherUI.ShowUIAutoPrepare = True Then Call Nacist()
                Case "SK"
                    'skladova karta
                    Dim IDSkad As Integer = Me.Grd.SelectedID("ID_Sklad")
                    Dim IDSKK As Integer = Karta.GetID(Me.Grd.SelectedID("ID_Produkt"), IDSkad, True)
                    If IDSKK > 0 Then
                        Call Karta.GetNew.Open(IDSKK)
                    End If

                Case "SKS"
                    'sklad.karty - skupina  
                    Dim IDSked As Integer = Me.Grd.SelectedID("ID_Sklad")
                    ' Group-level stock cards are opened for the product's group within the
                    ' selected warehouse, only when the group ID is positive.
                    Dim IDSKS As Integer = Produkt.IDSkupina(Me.Grd.SelectedID("ID_Produkt"))
                    If IDSKS > 0 Then
                        Call Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(IDSKS, IDSked)
                    End If

                Case "PK"
                    'produkt
                    Dim IDPROD As Integer = Me.Grd.SelectedID("ID_Produkt")
                    ' Nothing opens when the selected row has no positive product ID.
                    If IDPROD > 0 Then
                        Call Produkt.GetNew.Open(IDPROD)
                    End If

                Case "KPS"
                    'katalog produkty skupina
                    Dim IDSKP As Integer = Produkt.IDSkupina(Me.Grd.SelectedID("ID_Produkt"))
                    If IDSKP > 0 Then
                        Call Core.NETCore.Produkty.Skupina.GetNew.Open(IDSKP)
                    End If
                Case "Expedice" ' vychystat objednavku
                    ' A group-by row has no ID cell of its own, so the order ID is taken from the
                    ' first child row of the group. This branch also waits one second before the
                    ' confirmation, which the data-row branch does not.
                    If Me.Grd.Selected.Rows(0).IsGroupByRow = True Then
                        Objednavka.AddToFastRelease(Me.Grd.Selected.Rows(0).ChildBands.FirstRow.Cells("ID").Value, True)
                        NETCore.Events.UI.UIPublic.AddEvent(80001)
                        Threading.Thread.Sleep(1000)
                        Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information, Nothing, "")
                        Call ObjednavkaInfo(Me.Grd.Selected.Rows(0).ChildBands.FirstRow.Cells("ID").Value)
                    Else
                        Objednavka.AddToFastRelease(Me.Grd.Selected.Rows(0).Cells("ID").Value, True)
                        NETCore.Events.UI.UIPublic.AddEvent(80001)
                        Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information, Nothing, "")
                        Call ObjednavkaInfo(Me.Grd.Selected.Rows(0).Cells("ID").Value)
                    End If
                Case "Zrusit"
                    Dim result As MsgBoxResult
                    result = Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete nastavit všechny položky označené objednávky jako zrušené?", MsgBoxStyle.YesNo, Nothing, "")
                    If result <> MsgBoxResult.Yes Then Exit Sub

                    ' Same group-by handling as Expedice: cancelling a grouped row cancels the
                    ' order of its first child row. The grid reloads only when CancelOrder returns
                    ' True.
                    If Me.Grd.Selected.Rows(0).IsGroupByRow = True Then
                        If Objednavka.CancelOrder(Me.Grd.Selected.Rows(0).ChildBands.FirstRow.Cells("ID").Value) = True Then
                            Call Nacist()
                        End If
                    Else

                        If Objednavka.CancelOrder(Me.Grd.Selected.Rows(0).Cells("ID").Value) = True Then
                            Call Nacist()
                        End If
                    End If
                Case "CancelSelected"
                    Dim result As MsgBoxResult
                    result = Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete nastavit všechny označené položky jako zrušené?", MsgBoxStyle.YesNo, Nothing, "")
                    If result <> MsgBoxResult.Yes Then Exit Sub
                    Dim i As Integer
                    ' A selected group-by row is expanded recursively through CancelGroupItems,
                    ' and a data row cancels its own item. The grid is reloaded once, after every
                    ' selected row has been processed.
                    For i = 0 To Me.Grd.Selected.Rows.Count - 1

                        Select Case Me.Grd.Selected.Rows(i).IsGroupByRow
                            Case True
                                CancelGroupItems(Me.Grd.Selected.Rows(i).ChildBands(0).Rows)
                            Case False
                                Polozka.CancelItem(Me.Grd.Selected.Rows(i).Cells("ID_Polozka").Value)
                        End Select
                    Next
                    Nacist()
                Case Else
            End Select

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Call Set_Tlacitka()
        End Try
    End Sub


    ''' <summary>
    ''' Walks nested group-by levels depth-first, one recursion level per grouping level. Only leaf
    ''' rows are cancelled, each through its ID_Polozka.
    ''' </summary>
    Sub CancelGroupItems(ByVal Rows As Infragistics.Win.UltraWinGrid.RowsCollection)
        Dim i As Integer
        For i = 0 To Rows.Count - 1

            Select Case Rows(i).IsGroupByRow
                Case True
                    CancelGroupItems(Rows(i).ChildBands(0).Rows)
                Case False
                    Polozka.CancelItem(Rows(i).Cells("ID_Polozka").Value)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Deletes each selected item after an access check and a confirmation. If one delete throws,
    ''' the remaining rows are skipped and the error is handled. Nacist still runs afterwards
    ''' because it sits outside the Try block.
    ''' </summary>
    Sub Delete()
        If NETCore.Users.AccessRightManager.OveritOpravneni(390) = False Then Exit Sub
        Dim result As MsgBoxResult
        result = Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "")
        If result <> MsgBoxResult.Yes Then Exit Sub
        Dim cmd = New SqlCommand()
        cmd.Connection = NETCore.Database.Connection
        Try
            Dim IDPolozka As Int32
            For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.Grd.Selected.Rows
                IDPolozka = Row.Cells("ID_Polozka").Value
                Call Polozka.Delete(IDPolozka, True, False)
            Next
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The command is closed in Finally, so this happens whether or not the loop failed.
            NETCore.Database.Close(cmd)
        End Try

        Call Nacist()
    End Sub

    ''' <summary>
    ''' Recursively visits the leaf rows under Rows and counts those matching the shared customer
    ''' filter in iPrintZakaznikIDKontakt. Each match is passed with its remaining quantity to
    ''' PrintZakaznik_UpdateObjednavkaPolozka.
    ''' </summary>
    Private Function PrintZakaznik_UpdateRows(ByVal Rows As Infragistics.Win.UltraWinGrid.RowsCollection) As Boolean
        Dim i As Integer
        For i = 0 To Rows.Count - 1

            Select Case Rows(i).IsGroupByRow
                Case True
                    PrintZakaznik_UpdateRows(Rows(i).ChildBands(0).Rows)
                Case False
                    ' A row matches when its contact equals the filter, AvailState is 1 and
                    ' IDVychystano is 0. Null cells become 0 through Val. With a filter of 15, a
                    ' row with contact 15, AvailState 1 and a Null IDVychystano matches, but
                    ' IDVychystano 1 is skipped.
                    If (Val(Rows(i).Cells("ID_Kontakt").Value & "") = iPrintZakaznikIDKontakt And Val(Rows(i).Cells("AvailState").Value & "") = 1 And Val(Rows(i).Cells("IDVychystano").Value & "") = 0) Then
                        iPrintZakaznikPocet = iPrintZakaznikPocet + 1
                        Call PrintZakaznik_UpdateObjednavkaPolozka(Rows(i).Cells("ID_Polozka").Value, Rows(i).Cells("MnozstviZbyvaDodat").Value, False)
                    End If
            End Select

        Next
    End Function

    Private Sub PrintZakaznik(ByVal IDKontakt As Integer)
        ' Contact IDs of -1 or lower are rejected before any state is touched.
        If IDKontakt <= -1 Then Exit Sub
        iPrintZakaznikIDKontakt = IDKontakt
        ' The counter is reset before each walk, so counts from an earlier print do not carry
        ' over.
        iPrintZakaznikPocet = 0
        Dim i As Integer = 0
        Call PrintZakaznik_UpdateRows(Me.Grd.Rows)
        ' The print form opens only when at least one row matched. Otherwise the user is told that
        ' nothing for this customer is ready to prepare.
        If iPrintZakaznikPocet > 0 Then
            Dim Frm As New Tisk_RealizaceZakaznik
            Frm.Tag = IDKontakt
            Frm.Nacist()
            Call Frm.ShowDialog()
            ' The grid reloads only when the print form reports that it printed.
            If Frm.Tisknuto = True Then Call Nacist()
            If Frm IsNot Nothing Then Frm.Dispose() : Frm = Nothing
        Else
            Ixleza.Controls.UI.MsgboxTranslated("K vybranému zákazníkovi nebyly nalezeny žádně položky k vychystání", MsgBoxStyle.OkOnly, Nothing, "")
        End If
    End Sub
End Class
