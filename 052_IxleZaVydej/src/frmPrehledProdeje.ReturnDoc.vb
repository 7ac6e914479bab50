' The partial form turns the rows of grdItemsToMake into follow-up documents. It can reverse
' issued items onto a new issue slip, build a return sheet and bill its delivery notes on a new
' document of a chosen kind, or create a price-correction credit note. Each action shows a
' ProgressManager created before its Try, so Finally can always hide it, and passes exceptions to
' ErrorHandler.HandleErr. All three read the grid's ID and Qty cells and use the form-level
' iIDPartner. The first two call ClearActionItems after their main document exists.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore.UI
Imports Core.NETCore
Imports Core.CurrentConnection
Imports Core.NETCore.Database
Imports Core.Config
Imports Core.NETCore.UserInterface

Partial Public Class frmPrehledProdeje
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Vyvola storno vydejky a vytvori vydejku minusovou
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub CreateReturnDocWithDeliveryNoteCancel()

        ' The validation shows its own message when it refuses, so the method leaves before any
        ' progress window or document exists.
        If CreateReturnDocWithDeliveryNoteCancelValidation() = False Then
            Exit Sub
        End If

        ' Two steps are declared, but only step 1 is shown before the work runs.
        Dim progress As New ProgressManager("Vytváření storna výdeje", 2)

        Try

            progress.ShowInfo("Vytvoření storna výdeje", 1)

            Dim iIDSklad As Integer

            ' The session's store is used both for the new slip and for finding the stock card of
            ' each reversed product.
            iIDSklad = GetCurrentSessionInfo.IDSklad
            Dim csi As New CurrentSessionInfo(GetCurrentSessionInfo.IDStredisko, iIDSklad)
            Dim CO As New Core.NETCore.Warehouse.Vydejka.CreateOptions
            Dim iIDNewDoc As Integer

            ' iIDPartner is passed as both parties of the slip. A result of 0 or less skips the
            ' item loop, but ClearActionItems below still runs.
            iIDNewDoc = Core.NETCore.Warehouse.Vydejka.Create(csi, _
                                                             iIDPartner, _
                                                             iIDPartner, _
                                                             Core.NETCore.Warehouse.Enums.DruhVydeje.VydejkaProFakturu, _
                                                             iIDSklad, _
                                                             False, _
                                                             -1, _
                                                             CO)

            If iIDNewDoc > 0 Then

                ' Each grid row becomes one reversal item. Validation has already ensured that Qty
                ' equals QtyMax and that IDDoklad is empty or 0 on every row.
                For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grdItemsToMake.Rows


                    Dim iIDPol As Integer
                    ' ID is the original issue item being reversed; it feeds the currency, amount,
                    ' product and link lookups below.
                    iIDPol = r.Cells("ID").Value

                    ' zjistim si menu cizi
                    Dim iIDMenaCizi As Integer = NETCore.Warehouse.Vydejka.IDMenaCizi(Core.NETCore.Warehouse.Polozka.IDSkladovyDoklad(iIDPol))

                    ' k polozce která se stornuje si zjistim castky ze kterych vychazi
                    Dim castky As NETCore.Warehouse.Polozka.CastkyPolozky = NETCore.Warehouse.Polozka.Castka(iIDPol)


                    ' The stock card is looked up for this product in the session store, not read
                    ' from the original item.
                    Dim iIDArtikl As Integer = Core.NETCore.Warehouse.Polozka.IDProdukt(iIDPol)
                    Dim iIDKarta As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(iIDArtikl, iIDSklad)

                    ' Ma se vratit vse co se vydalo ?
                    Dim dQtyTmp As Double = cSysnum(CStr(r.Cells("Qty").Value))

                    ' Vytvorim polozku storna
                    Dim iIDNewPol As Integer = Core.NETCore.Warehouse.Vydejka.CreateItem(csi, iIDNewDoc, _
                                                                                         iIDArtikl, iIDKarta, True, -1, dQtyTmp, "Storno výdeje (automaticky)", castky.Castka_NakupMJ, castky.Castka_ProdejMJ_PoSleveCizi, castky.Castka_ProdejMJCizi, iIDMenaCizi)

                    ' Zapnu vazby mezi polozkami
                    If iIDNewPol > 0 Then
                        ' Hodim tuto polozku do storna
                        NETCore.Doklady.Vydane.Polozka.IDDoklad(iIDNewPol) = -3
                        ' A naplnim ID pro prirazeni vazby mezi polozkami
                        NETCore.Warehouse.Polozka.IDStorno(iIDNewPol) = Core.NETCore.Warehouse.Polozka.IDSkladovyDoklad(iIDPol)
                        NETCore.Warehouse.Polozka.IDStornoItem(iIDNewPol) = iIDPol

                        ' A tady uz naopak polozky k uhrade, nyni storno polozky
                        NETCore.Doklady.Vydane.Polozka.IDDoklad(iIDPol) = -3
                        ' The original item now points to the new slip and new item, mirroring the
                        ' links set on the reversal item above, so either side of the pair leads
                        ' to the other.
                        NETCore.Warehouse.Polozka.IDStorno(iIDPol) = iIDNewDoc
                        NETCore.Warehouse.Polozka.IDStornoItem(iIDPol) = iIDNewPol

                    End If


                Next

            End If

            ' Runs whether or not a new slip was created.
            ClearActionItems()

        Catch ex As Exception
            ' The current method is passed along so the report shows where the failure happened.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs on success, on early return and after an exception alike.
            progress.HideProgress()
        End Try
    End Sub

    ''' <summary>
    ''' Two passes over the rows. First, every row must have Qty equal to QtyMax, so QtyMax 5 with
    ''' Qty 3 is refused. Then every row's IDDoklad must parse to 0. The first failing row shows a
    ''' message and returns False, and an empty grid passes with True.
    ''' </summary>
    Private Function CreateReturnDocWithDeliveryNoteCancelValidation() As Boolean

        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grdItemsToMake.Rows

            Dim dItemQtyMax As Double = CDbl(row.Cells("QtyMax").Value)
            Dim dItemQty As Double = CDbl(row.Cells("Qty").Value)
            If dItemQtyMax <> dItemQty Then
                MsgboxTranslated("Pro vytvoření storna výdeje je potřeba stornovat položku původní výdejky v plném počtu. " & _
                                "Nelze stornovat pouze část původní položky.", _
                                 MsgBoxStyle.Information)
                Return False
            End If
        Next

        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grdItemsToMake.Rows
            ' Concatenating with an empty string turns an empty cell into text that Val reads as
            ' 0, so unbilled rows pass.
            Dim dInvoiceId As Double = Val(row.Cells("IDDoklad").Value & "")
            If dInvoiceId <> 0 Then
                MsgboxTranslated("Pro vytvoření storna výdeje nesmí být položky určené ke stornování " & _
                                "již na daňovém dokladu. Stornovat lze pouze nevyúčtované položky.", _
                                 MsgBoxStyle.Information)
                Return False

            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Creates a return sheet from the grid and writes it to stock. It then creates an issued
    ''' document of kind Typ, imports the resulting delivery notes into it, recalculates it and
    ''' opens it, over six progress steps.
    ''' </summary>
    Private Sub CreateReturnDocWithDocument(ByVal Typ As NETCore.Doklady.Vydane.Enums.Druhy)
        Dim progress As New ProgressManager("Vytváření zpětného listu", 6)
        Try


            progress.ShowInfo("Vytvoření zpětného listu", 1)

            Dim iIDReturnDoc As Integer = InternalCreateReturnDoc() 'inicializace a vytvoření zpětného listu

            If iIDReturnDoc > 0 Then
                progress.ShowInfo("Vytvoření dodacího listu", 2)
                Dim response As NETCore.ZpetneListy.ZapisNaSklad.WriteOnStockResponse = NETCore.ZpetneListy.ZapisNaSklad.WriteOnStock(iIDReturnDoc)

                ' WriteOnStock can yield up to two delivery notes. When both IDs are -1 there is
                ' nothing to bill: the return sheet stays and the action items are not cleared.
                If response.IDDeliveryNote_SendToSupplier = -1 And response.IDDeliveryNote_TakeOnStock = -1 Then
                    MsgboxTranslated("Nebyla vytvořena žádná mínusová výdejka, ze které by bylo možné vystavit fakturu.", MsgBoxStyle.Information)
                    Return
                End If

                progress.ShowInfo("Zjištění nastavení partnera", 3)

                ' Partner and recipient come from the saved return sheet, whose recipient was
                ' chosen in InternalCreateReturnDoc.
                Dim partner As Integer = NETCore.ZpetneListy.ZpetnyList.IDPartner(iIDReturnDoc)
                Dim iIDPartner2 As Integer = NETCore.ZpetneListy.ZpetnyList.IDPrijemce(iIDReturnDoc)

                progress.ShowInfo("Vytvoření dokladu", 4)
                Dim CO As New NETCore.Doklady.Vydane.Doklad.CreateOptions

                With CO
                    .DruhDokladu = Typ
                    .IDPartner = partner
                    .IDPrijemce = iIDPartner2
                    ' The origin is set for every type; the ZalohovaFaktura branch below assigns
                    ' the same value again.
                    .IDOriginDocument = FirstDocumentID()
                End With
                If Typ = NETCore.Doklady.Vydane.Enums.Druhy.ZalohovaFaktura Then
                    CO.IDOriginDocument = FirstDocumentID()
                End If

                Dim iIDNewDoc As Integer = NETCore.Doklady.Vydane.Doklad.Create(CO)

                If iIDNewDoc > 0 Then
                    progress.ShowInfo("Import dodacích listů do dokladu", 5)

                    ' Each delivery note with a positive ID is imported. For example, TakeOnStock
                    ' 12 with SendToSupplier -1 imports only note 12.
                    If response.IDDeliveryNote_TakeOnStock > 0 Then
                        Core.NETCore.Warehouse.Vydejka.VydejkaDoDokladu(iIDNewDoc, response.IDDeliveryNote_TakeOnStock)
                    End If
                    If response.IDDeliveryNote_SendToSupplier > 0 Then
                        Core.NETCore.Warehouse.Vydejka.VydejkaDoDokladu(iIDNewDoc, response.IDDeliveryNote_SendToSupplier)
                    End If

                    progress.ShowInfo("Přepočet dokladu", 6)
                    ' Recalculation follows both imports so the totals include the imported lines.
                    NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(iIDNewDoc)

                    ' Hidden before the document opens; Finally calls HideProgress again.
                    progress.HideProgress()
                    Core.NETCore.Doklady.UniversalController.Open(iIDNewDoc)

                Else
                    MsgboxTranslated("Nepodařilo se vytvořit doklad.", MsgBoxStyle.Exclamation)
                End If

                ' Cleared whenever a return sheet exists, even if the billing document failed.
                ClearActionItems()
            Else
                MsgboxTranslated("Zpětný list nebyl vytvořen.", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            progress.HideProgress()
        End Try
    End Sub


    ''' <summary>
    ''' Vytvoření dobropisu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreatePriceCorrection()
        Dim progress As New ProgressManager("Vytváření dobropisu", 6)
        Try
            ' The flags record whether any row has a positive, a negative or a zero
            ' CorrectionPrice; one row can set only one of them.
            Dim bIsPositiveNull As Boolean = False
            Dim bIsNegativeNull As Boolean = False
            Dim bIsNull As Boolean = False
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grdItemsToMake.Rows
                If row.Cells("CorrectionPrice").Value > 0 Then
                    bIsPositiveNull = True
                ElseIf row.Cells("CorrectionPrice").Value < 0 Then
                    bIsNegativeNull = True
                Else
                    bIsNull = True
                End If
            Next

            ' Only the PL model adds a rule, refusing a mix of positive and negative corrections;
            ' CR and SK accept any mix.
            Select Case NETCore.Localization.CountryOptions.O.DocumentsCountryModel
                Case Global.Core.Config.[Global].Enums.CountryModel.CR

                Case Global.Core.Config.[Global].Enums.CountryModel.SK

                Case Global.Core.Config.[Global].Enums.CountryModel.PL
                    'Ve verzi PL kurz měny musí být u všech položek stejný
                    If bIsPositiveNull And bIsNegativeNull Then
                        MsgboxTranslated("V režimu PL nelze kombinovat kladnou a zápornou korekci (s ohledem na stanovení kurzu měny).", MsgBoxStyle.Information)
                        Exit Sub
                    End If

            End Select


            ' Zero corrections are refused under every model. This check comes after the PL rule,
            ' so a PL list with mixed signs and zeros reports the mix first.
            If bIsNull Then
                MsgboxTranslated("V seznamu jsou položky s nulovou korekcí. Takové položky nelze přidat." & ControlChars.NewLine & "Odstraňte tyto položky nebo upravte korekci.", MsgBoxStyle.Information)
                Exit Sub
            End If

            progress.ShowInfo("Vytvoření dobropisu", 1)

            Dim iIDNewDoc As Integer

            ' Passed as the origin so related items can be copied from the first document.
            Dim iIDFirstDocument As Integer = FirstDocumentID()
            Dim CO As New NETCore.Doklady.Vydane.Doklad.CreateOptions
            With CO
                .CSI = GetCurrentSessionInfo
                .DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Dobropis
                ' Nastavim ID prvniho dokladu pro pripadne kopirovani souvisejicich polozek
                .IDOriginDocument = iIDFirstDocument
                .IDPartner = iIDPartner
            End With


            iIDNewDoc = Core.NETCore.Doklady.Vydane.Doklad.Create(CO)


            ' A failed creation ends silently; Finally hides the progress.
            If iIDNewDoc <= 0 Then
                Exit Sub
            End If


            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grdItemsToMake.Rows
                ' Each row's credit is its unit correction times its quantity, tied to the row's
                ' item ID. For example, CorrectionPrice -20 with Qty 3 gives -60.
                Core.NETCore.Doklady.Vydane.Polozka.CreateItemPriceCorrection(GetCurrentSessionInfo, iIDNewDoc, row.Cells("CorrectionPrice").Value * row.Cells("Qty").Value, row.Cells("ID").Value)
            Next

            ' The credit note is written to stock, with False passed, before recalculation, so the
            ' totals reflect the stored items.
            Core.NETCore.Doklady.Vydane.Doklad.ZapsatNaSklad(GetCurrentSessionInfo, iIDNewDoc, False)
            Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(iIDNewDoc)

            Core.NETCore.Doklady.UniversalController.Open(iIDNewDoc)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            progress.HideProgress()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the new return sheet ID, or -1 when the grid has no IDs, ValidateReturnDoc refuses,
    ''' creation fails or an exception occurs.
    ''' </summary>
    Private Function InternalCreateReturnDoc() As Integer
        Try
            If grdItemsToMake.IDs("ID").Count > 0 Then
                If ValidateReturnDoc() Then

                    ' The recipient comes from the selected row of Grd; any value below 1 falls
                    ' back to iIDPartner.
                    Dim iIDPoint As Integer = Grd.SelectedID("ID_Prijemce")
                    If iIDPoint < 1 Then
                        iIDPoint = iIDPartner
                    End If

                    Dim iIDNewDoc As Integer = NETCore.ZpetneListy.ZpetnyList.Create(GetCurrentSessionInfo, iIDPartner, iIDPoint, "Generováno z přehledu nákupů")
                    Dim iIDPol As Integer
                    Dim dQty As Double
                    If iIDNewDoc > 0 Then
                        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grdItemsToMake.Rows
                            iIDPol = r.Cells("ID").Value
                            dQty = cSysnum(r.Cells("Qty").Value & "")
                            ' Rows with a zero or negative quantity are skipped, yet the sheet ID
                            ' is still returned even if no item was added.
                            If dQty > 0 Then
                                Dim iIDNewPol As Integer = NETCore.ZpetneListy.ZpetnyList.CreateItem(GetCurrentSessionInfo, iIDNewDoc, _
                                                                                                     iIDPol, dQty, False)

                            End If
                        Next
                        Return iIDNewDoc
                    Else
                        Return -1
                    End If

                Else
                    Return -1
                End If
            Else
                Return -1

            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Logika na kontrolu polozek
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidacePolozekProDobropis() As Boolean
        ' True only when the grid has IDs and every row's IDDoklad parses above 0. The first empty
        ' or non-positive value stops the loop, and an empty grid gives False.
        If grdItemsToMake.IDs("ID").Count > 0 Then
            Dim bIsOK As Boolean = True
            Dim iIDDocument As Integer = 0
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grdItemsToMake.Rows
                iIDDocument = Val(row.Cells("IDDoklad").Value & "")
                If iIDDocument <= 0 Then
                    bIsOK = False
                    Exit For
                End If
            Next
            Return bIsOK
        End If
        Return False
    End Function


    Private Sub IFormMainBar1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IFormMainBar1.Click

    End Sub

    ''' <summary>
    ''' A search on the main bar reloads the form's data through Nacist.
    ''' </summary>
    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        Nacist()
    End Sub

End Class
