' Handles the toolbar of the document-items control by routing each tool key to an action on the
' items grid: adding items by type, editing, moving items to another document, reassigning stock
' cards, building a return slip, recalculating prices, switching the currency view and printing
' labels. Most branches read the grid's selected IDs or its first selected row and write through
' the item and warehouse helpers. They then call Nacist to reload the grid, and several raise
' event_OnEdit with a row count so the host can react. Branches reserved for the supervisor check
' mdCurrent.User before they change anything. Grid edit and selection events are forwarded to Edit
' and SetControls.
Imports Core

Imports Core.CurrentConnection

Imports Core.NETCore.Doklady
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Database
Imports Core.NETCore.Exporting
Imports Core.NETCore.Lists
Imports Core.NETCore.ServiceTools
Imports Core.NETCore.Words
Imports Core.NETCore.UI
Imports Core.NETCore.UI.ErrorHandler
Imports Core.NETCore.Users
Imports Core.NETCore.Periody
Imports Core.Printing.Enums

Imports Infragistics.Win

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Imports Ixleza.Controls

Imports IxleZa.Vydej.frmVydejka_Editor

Partial Public Class ctlPolozkyDokladu
    Inherits System.Windows.Forms.UserControl

#Region " Constants and Variables "
#End Region

    ''' <summary>
    ''' Dispatches on e.Tool.Key; a key with no matching case, or a case with no body, leaves the
    ''' control unchanged.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Declared at method level so the VypocetCenyUprava branch can dispose the dialog in its
        ' Finally block.
        Dim frm As frmUpdatePrice
        Select Case e.Tool.Key
            Case "Add"
            Case "AddEditor"
                AddEditor()
            Case "Edit"
                Edit()
            Case "MoveToOther"
                If Not mdCurrent.User.IsSupervisor Then
                    IxleZa.Controls.UI.MsgboxTranslated("Oprávnění k této operaci má pouze správce.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                ' The document picker returns the chosen document ID; only a positive result moves
                ' anything, so any result of zero or less leaves the items where they are.
                Dim newID As Integer = Core.NETCore.Doklady.UI.ListItem(-1, Core.Seznam_Doklady.FiltrKontaktu.Vse, False, True, False, False, False, Core.NETCore.Doklady.Vydane.Enums.StavUhrady.Vse)
                If newID > 0 Then
                    ' Each selected item is re-pointed to the new document before the
                    ' recalculation, so PrepocetDokladu sees all the moved items at once.
                    For Each id As Integer In Grd.SelectedIDs
                        Polozka.IDDoklad(id) = newID
                    Next
                    Doklad.PrepocetDokladu(newID)
                    Nacist()
                    ' Raised after Nacist, so the count passed out is the number of rows still
                    ' shown on this document.
                    RaiseEvent event_OnEdit(Grd.Rows.Count)
                End If
            Case "Delete"
                Delete()
            Case "DetachItem"
                Detach()
            Case "Vyskladnit"
                Vyskladnit()
            Case "Otevřít doklad"
            Case "Export"
                DataExporter.ExportGrid(Grd)
            Case "AddZbozi"
                Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi)
            Case "AddSluzba"
                Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Sluzba)
            Case "AddBonus"
                Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Bonus)
            Case "Sleva"
                Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Sleva)
            Case "Text"
                Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Text)
            Case "AddZaloha"
                Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zaloha)
            Case "Aktualizovat"
                Nacist()
            Case "Vydejka"
                ' Appending "" turns an empty cell into text so Val yields 0 instead of failing on
                ' a missing ID.
                Core.NETCore.Warehouse.Vydejka.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID_Prijemka").Value & ""))
            Case "SkladKarta"
                Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & ""))
            Case "ProdKarta"
                Core.NETCore.Produkty.Produkt.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & ""))
            Case "ChainedItems"
                ' AddChainedItems reports success as a Boolean; only on success is the host
                ' notified and the grid reloaded, otherwise just message 852 is shown.
                If Polozka.AddChainedItems(mdCurrent.GetCurrentSessionInfo, Me.IDDoklad) Then
                    IxleZa.Controls.UI.MsgboxTranslated(Translator.LocalizedString(851), MsgBoxStyle.Information, Nothing, "")
                    RaiseEvent event_OnEdit(Grd.Rows.Count)
                    Nacist()
                Else
                    IxleZa.Controls.UI.MsgboxTranslated(Translator.LocalizedString(852), MsgBoxStyle.Information, Nothing, "")
                End If
            Case "UpdateIDSK"
                If Not mdCurrent.User.IsSupervisor Then
                    IxleZa.Controls.UI.MsgboxTranslated("Potřebné oprávnění má pouze správce systému.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                If Grd.Selected.Rows.Count = 0 Then
                    IxleZa.Controls.UI.MsgboxTranslated("Není označena položka.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                ' Rows with no product (Val gives 0) are skipped; for the others, the stock card
                ' matching the product in the session's warehouse is looked up and written onto
                ' the item.
                For Each r As UltraGridRow In Grd.Selected.Rows
                    If Val(r.Cells("ID_Produkt").Value & "") > 0 Then
                        Dim id As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(CInt(r.Cells("ID_Produkt").Value), mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                        Core.NETCore.Warehouse.Polozka.IDSkladKarta(CInt(r.Cells("ID").Value)) = id
                    End If
                Next

#Region "Nastavení správného produktu u záporné skladové karty"
            Case "service_ZmenitDodavatele"
                If Not mdCurrent.User.IsSupervisor Then
                    IxleZa.Controls.UI.MsgboxTranslated("Potřebné oprávnění má pouze správce systému.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                ' Exactly one row is required because the code below reads both Grd.SelectedID and
                ' Selected.Rows(0) and treats them as the same item.
                If Grd.Selected.Rows.Count <> 1 Then
                    IxleZa.Controls.UI.MsgboxTranslated("Není označena jedna položka.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                ' Only items with positive quantity qualify; zero or negative quantity falls
                ' through to the Else message.
                If Polozka.Mnozstvi(Grd.SelectedID) > 0 Then
                    Dim idp As Integer = Grd.SelectedID
                    Dim p As Integer = Polozka.IDProdukt(Grd.SelectedID)
                    ' The original stock card is kept so that both old and new cards can be
                    ' checked for FIFO consistency afterwards.
                    Dim sk As Integer = Polozka.IDSkladKarta(Grd.SelectedID)
                    If p < 1 Then
                        IxleZa.Controls.UI.MsgboxTranslated("Karta produktu u této položky není nastavena.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If
                    Dim idproduktgroup As Integer = Core.NETCore.Produkty.Produkt.IDSkupina(p)
                    ' The product list opens on the current product's group with the current
                    ' product p passed in, and the returned ID becomes the replacement product.
                    Dim idProdukt As Integer = Core.NETCore.Produkty.UI.List_Produkty(idproduktgroup,
                                                     mdCurrent.GetCurrentSessionInfo.IDSklad, True, p, -1, True, False, True)
                    Dim idSk As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(idProdukt, mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                    ' The new card must have at least the item's quantity available, e.g. 3 units
                    ' available against an item of 5 is refused before any write.
                    If Core.NETCore.Warehouse.SkladoveKarty.Karta.MJZustatek(idSk).MJDispozice < Polozka.Mnozstvi(Grd.SelectedID) Then
                        IxleZa.Controls.UI.MsgboxTranslated("Vybraná karta naní skladem v dostatečném množství.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If

                    Try
                        ' The trigger exception is registered for the item before the two writes
                        ' and is removed in Finally, so it is cleared even if a write throws.
                        DBTriggerController.AddTriggerException(idp, DBTriggerController.TriggerExceptions.WarehouseItemUpdated)

                        ' Stock card and product are written as a pair so the item never points to
                        ' a card of a different product after both succeed.
                        Core.NETCore.Warehouse.Polozka.IDSkladKarta(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) = idSk
                        Core.NETCore.Warehouse.Polozka.IDProdukt(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) = idProdukt
                    Catch ex As Exception
                        NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                    Finally
                        DBTriggerController.RemoveTriggerException(idp, DBTriggerController.TriggerExceptions.WarehouseItemUpdated)

                        ' Both cards are passed to the FIFO check because moving the quantity
                        ' affects the new card and the card it left; this runs even after an
                        ' error.
                        Dim ids As New List(Of Integer)
                        ids.Add(idSk)
                        ids.Add(sk)
                        Core.NETCore.ServiceTools.UIServiceTools.ShowFIFOConsistencyCheck(True, ids)
                    End Try

                    Nacist()
                Else
                    IxleZa.Controls.UI.MsgboxTranslated("Tuto akci nelze provádět u záporných položek.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
#End Region

            Case "ItemHistory"
                UniversalController.ShowItemHistoryInfo(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
            Case "ZrusitSlevu"
                ' Any answer other than Yes aborts before ZrusitSlevu touches the items.
                If IxleZa.Controls.UI.MsgboxTranslated("Opravdu zrušit slevu u všech položek dokladu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                ZrusitSlevu()
            Case "CreateReturnDoc"
                If Grd.SelectedIDs.Count > 0 Then
                    If IxleZa.Controls.UI.MsgboxTranslated("Vytvořit k označeným položkám zpětný list?",
                             MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        ' A return slip is created only after confirmation, and only with at least
                        ' one selected item; items are added only when Create returns a positive
                        ' ID.
                        Dim id As Integer = NETCore.ZpetneListy.ZpetnyList.Create(mdCurrent.GetCurrentSessionInfo, IDPartner, IDPartner, "Generováno z dokladu")
                        If id > 0 Then
                            For Each idpol As Integer In Grd.SelectedIDs
                                ' Each selected item is copied onto the slip with its full
                                ' quantity.
                                Dim newid As Integer = NETCore.ZpetneListy.ZpetnyList.CreateItem(mdCurrent.GetCurrentSessionInfo, id, idpol, NETCore.Doklady.Vydane.Polozka.Mnozstvi(idpol), False)
                            Next
                            NETCore.ZpetneListy.ZpetnyList.GetInterface.Open(id)
                        End If
                    End If
                End If
            Case "PuvodniDoklad"
                Core.NETCore.Doklady.UniversalController.Open(Grd.SelectedID("ID_DokladPuvodni"))

            Case "MenaZakladni"
                ' Changing ZobrazenaMena alone does not refresh the grid, so each currency branch
                ' reloads with Nacist.
                ZobrazenaMena = ItemCurrencyView._Default
                Nacist()
            Case "MenaCizi"
                ZobrazenaMena = ItemCurrencyView._Custom
                Nacist()
            Case "VypocetzNC"
                ' InputBox returns an empty string on cancel, so both cancel and blank input exit
                ' before any price changes.
                Dim s As String = InputBox("Přirážka %", "Přirážka k ceníkové nákupní ceně")
                If s.Trim = "" Then Exit Sub
                ' The markup text is converted by cSysnum and applied unchanged to every selected
                ' item.
                Dim i As Double = Core.NETCore.Database.cSysnum(s)
                For Each id As Integer In Grd.SelectedIDs
                    ' The last argument is the only difference from VypocetzSC: True here, False
                    ' in that branch.
                    Core.NETCore.Doklady.Vydane.Polozka.UpdateCustomerPrice(id, i, True)
                Next
                Nacist()
            Case "VypocetzSC"
                Dim s As String = InputBox("Přirážka %", "Přirážka ke skladové ceně")
                If s.Trim = "" Then Exit Sub
                Dim i As Double = Core.NETCore.Database.cSysnum(s)
                For Each id As Integer In Grd.SelectedIDs
                    Core.NETCore.Doklady.Vydane.Polozka.UpdateCustomerPrice(id, i, False)
                Next
                Nacist()
            Case "VypocetCenyUprava"
                ' The dialog receives the document ID, all item IDs and the selected IDs; the grid
                ' is reloaded and the host notified only when it returns OK.
                frm = New frmUpdatePrice(Me.IDDoklad, Grd.IDs, Grd.SelectedIDs)
                Try
                    If frm.ShowDialog = DialogResult.OK Then
                        Nacist()
                        RaiseEvent event_OnEdit(Grd.IDs.Count)
                    End If
                Finally
                    frm.Dispose()
                End Try

            Case "PrintLabelsByAmount"
                ' Copies per label come from the Mnozstvi_Vydej column; the one-per-product
                ' variant below passes an empty column name.
                PrintLabel(Core.Printing.Enums.PocetKopiiProTisk.PocetStejnejchProduktu, "Mnozstvi_Vydej")
            Case "PrintLabelsByOne"
                PrintLabel(Core.Printing.Enums.PocetKopiiProTisk.StejneProdukty, "")
        End Select
    End Sub

#Region "EditPolozek"

    ''' <summary>
    ''' Runs four guards in turn (locked period, cancelled document, missing partner, printed
    ''' document) and opens the editor only if all pass.
    ''' </summary>
    Private Sub AddEditor()
        If Core.Periody.Overovani.Uzamceno(Me.IDDoklad) Then
            IxleZa.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1034), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If Doklad.StornoDocumentSimple(Me.IDDoklad) Then
            IxleZa.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1035), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If Me.IDPartner < 1 Then
            IxleZa.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1033), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If Doklad.Tisknuto(Me.IDDoklad) Then
            ' A printed document can still receive items from a supervisor or from a user who
            ' holds the access right checked here.
            If Not mdCurrent.User.IsSupervisor And Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(373, False) Then
                IxleZa.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1036), MsgBoxStyle.OkOnly, Nothing, "")
                Exit Sub
            End If
        End If

        ' Starts as Nothing so the Finally block disposes the editor only if its constructor
        ' succeeded.
        Dim frmEditor As frmVydejka_Editor = Nothing
        Try

            frmEditor = New frmVydejka_Editor(Me.IDDoklad, Me.IDPartner, TypZobrazeni.Doklad)
            ' The host is notified and the grid reloaded only when the editor closes with OK.
            If frmEditor.ShowDialog() = DialogResult.OK Then
                RaiseEvent event_OnEdit(Grd.Rows.Count)
                Nacist()
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            If Not frmEditor Is Nothing Then frmEditor.Dispose()
        End Try
    End Sub

#End Region

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetControls()
    End Sub

    ''' <summary>
    ''' Repeats the search by reloading the grid through Nacist.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch()

        Nacist()
    End Sub
End Class
