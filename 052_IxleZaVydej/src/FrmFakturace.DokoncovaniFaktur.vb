' Partial form code that finishes the billing of checked issue-slip items shown in the tree
' treeFakturace: it turns them into an issued invoice or credit note (a new document or one the
' user picks), invoices them to another partner, or moves them to another warehouse through a
' transfer. Each action first runs ValidateItems, then reads the checked second-level nodes, whose
' keys are item IDs, and hands them to the warehouse and document APIs. Each action drives a
' six-step progress display through MainForm.GetNew.RaiseProgress and disables the form's controls
' while it runs. Each action closes the form before opening the resulting document, and each
' closes its command and reader in Finally.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports System.Windows
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Warehouse.Enums
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.NETCore.Doklady
Imports Core.NETCore.Doklady.Vydane
Imports Core.CurrentConnection
Imports Core.NETCore
Imports Core.NETCore.Partneri
Imports Core.NETCore.UserInterface


Partial Public Class FrmFakturace
    Inherits IForm
#Region "Variables"
#End Region

#Region "Delegates"

#End Region

#Region "Public properties"

#End Region

#Region "Methods"

#Region "Private"
#Region "Dokoncovani faktur"

    ''' <summary>
    ''' Builds or extends a document of kind DruhDokladu from the checked items. NovyDoklad creates
    ''' a document from the header of the first issue slip, otherwise the user picks an existing
    ''' one. PouzeHotove forces cash payment. Kind-specific checks run first and can stop the method
    ''' before anything is written.
    ''' </summary>
    Private Sub Fakturovat(ByVal DruhDokladu As Druhy, ByVal NovyDoklad As Boolean, ByVal PouzeHotove As Boolean)
        If Not ValidateItems() Then
            Exit Sub
        End If

        Select Case DruhDokladu
            Case Druhy.DobropisPrijmovy
                Dim dblLimit As Double = Core.Config.Global.Documents.Output.O.CashDocLimitParagon
                ' The limit applies only when it is positive; 0 turns the check off. Example:
                ' limit 10000 and a total label of "12 500,00", which cSysnum reads as 12500, so
                ' the receipt is refused.
                If dblLimit < Database.cSysnum(lblCelkemSDPH.Text) And dblLimit > 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Je překročen maximální limit pro vystavení paragonu." & vbCrLf & "Limit je " & Format(dblLimit, "# ### ##0.00") & Currency.Currency.Zkratka & vbCrLf & "Paragon nelze vystavit.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Case Druhy.VydanaFaktura
                ' For an issued invoice the cash limit is checked only when the partner pays cash
                ' by default or the caller asked for a cash-only invoice; bank-transfer invoices
                ' have no limit.
                If Partner.PaymentType(iIDPartner) = Core.NETCore.Payments.Enums.PaymentTypes.Cash Or PouzeHotove Then
                    Dim dblLimit As Double = Core.Config.Global.Documents.Output.O.CashDocLimitIvoice
                    If dblLimit < Database.cSysnum(lblCelkemSDPH.Text) And dblLimit > 0 Then
                        Ixleza.Controls.UI.MsgboxTranslated("Je překročen maximální limit pro vystavení faktury za hotové." & vbCrLf & "Limit je " & Format(dblLimit, "# ### ##0.00") & Currency.Currency.Zkratka & vbCrLf & "Fakturu nelze vystavit pokud neupravíte nastavení zákazníka na převodní příkaz.", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If

            Case Druhy.DobropisVydajovy
                ' With the blocking option on, any checked item whose IDPuvodniDoklad cell is zero
                ' or negative, meaning it has no original invoice, stops the whole credit note.
                If Core.Config.Global.Documents.Output.O.BlockCorrectionWithNonInvoicedItems Then
                    For Each objNodeOdZakaznika As Infragistics.Win.UltraWinTree.UltraTreeNode In treeFakturace.Nodes
                        For Each objNodeVyskladneni As Infragistics.Win.UltraWinTree.UltraTreeNode In objNodeOdZakaznika.Nodes
                            If objNodeVyskladneni.Cells("Vydat").Value = CheckState.Checked Then
                                If objNodeVyskladneni.Cells("IDPuvodniDoklad").Value <= 0 Then
                                    Ixleza.Controls.UI.MsgboxTranslated("Dobropis k nevyfakturovaným položkám je blokován.", MsgBoxStyle.Information)
                                    Exit Sub
                                End If
                            End If
                        Next
                    Next
                End If
        End Select

        Dim objCommand As New SqlCommand
        Dim objReader As SqlDataReader = Nothing
        objCommand.Connection = Database.Connection

        Try

            DisableCtrl()

            Dim lIDDoklad As Integer = -1
            MainForm.GetNew.RaiseProgress(6, 1, LocalizedString(910))


            ' DUZP is today when the config says so or the kind is an issued invoice; the other
            ' kinds ask the user through GetDUZP.
            Dim datDUZP As Date = Now
            If Not Core.Config.Global.Documents.Output.O.CurrentDayAsDateOfSupply Then
                If DruhDokladu = Druhy.VydanaFaktura Then
                    datDUZP = Now
                Else
                    datDUZP = GetDUZP()
                End If
            End If

            If NovyDoklad Then
                ' Only the first issue slip supplies header data. If none is found, lIDDoklad
                ' stays -1 and the check below leaves the method.
                Dim IDVydejka = GetFirstSD()

                If IDVydejka > 0 Then

                    objCommand.CommandText = "SELECT * from DOKLADY_Prijemky with (nolock) where ID=" & IDVydejka
                    objReader = objCommand.ExecuteReader

                    If objReader.Read Then

                        Dim options = New Doklad.CreateOptions

                        With options
                            ' Each field is concatenated with an empty string before Val, so a
                            ' DBNull column becomes 0 rather than throwing.
                            .IDPartner = Val(objReader("ID_Dodavatel") & "")
                            .IDPrijemce = Val(objReader("ID_Prijemce") & "")
                            .IDFormaUhrady = Val(objReader("ID_FormaUhrady") & "")
                            .IDDoprava = Val(objReader("ID_Doprava") & "")
                            .IDDopravaPoddoprava = Val(objReader("ID_Doprava_Poddoprava") & "")
                            .SavePermanent = True
                        End With

                        Select Case DruhDokladu
                            Case Druhy.VydanaFaktura
                                options.DruhDokladu = Druhy.VydanaFaktura
                                lIDDoklad = Core.NETCore.Doklady.Vydane.Doklad.Create(options)
                                Doklad.DUZP(lIDDoklad) = datDUZP
                                ' Customer and recipient details are copied from the issue slip
                                ' after creation, so they override whatever Create filled in from
                                ' the options.
                                Doklad.ImportInfoOdberatel_zVydejky(lIDDoklad, iIDPartner, IDVydejka)
                                Doklad.ImportInfoPrijemce_zVydejky(lIDDoklad, IDVydejka)

                                ' Cash-only invoices get cash payment and a due date of today,
                                ' whatever the partner's default payment type.
                                If PouzeHotove Then
                                    Doklad.IDPaymentType(lIDDoklad) = Core.NETCore.Payments.Enums.PaymentMethods.Cash
                                    Doklad.DatumSplatnost(lIDDoklad) = Now
                                End If

                            Case Druhy.DobropisPrijmovy
                                options.DruhDokladu = Druhy.DobropisPrijmovy
                                lIDDoklad = Doklad.Create(options)
                                Doklad.DUZP(lIDDoklad) = datDUZP
                                Doklad.ImportInfoOdberatel_zVydejky(lIDDoklad, iIDPartner, IDVydejka)
                                Doklad.ImportInfoPrijemce_zVydejky(lIDDoklad, IDVydejka)
                            Case Druhy.DobropisVydajovy
                                options.DruhDokladu = Druhy.DobropisVydajovy
                                ' An issued credit note is linked to the document that the first
                                ' item of the slip came from.
                                options.IDOriginDocument = Core.NETCore.Warehouse.Vydejka.GetOriginDocumentIDByFirstItem(IDVydejka)
                                Dim intIDPartnerKredit As Integer = Val(objReader("ID_Dodavatel") & "")
                                lIDDoklad = Doklad.Create(options)
                                Doklad.DUZP(lIDDoklad) = datDUZP
                                Doklad.ImportInfoOdberatel_zVydejky(lIDDoklad, iIDPartner, IDVydejka)
                                Doklad.ImportInfoPrijemce_zVydejky(lIDDoklad, IDVydejka)

                            ' Kinds other than the three handled here create nothing; controls and
                            ' progress are restored before leaving.
                            Case Else
                                MainForm.GetNew.RaiseProgress()
                                EnableCtrl()
                                Exit Sub
                        End Select

                    End If
                End If

                If lIDDoklad < 1 Then
                    MainForm.GetNew.RaiseProgress()
                    EnableCtrl()
                    Exit Sub
                End If
            Else
                ' Lets the user choose an existing document of this partner from the last two
                ' days. A result below 1, such as a cancelled choice, ends the method.
                lIDDoklad = Doklady.UI.ListItem(iIDPartner, Core.Seznam_Doklady.FiltrKontaktu.PouzeTahleFirma, False, True, False, False, False, True, Now.AddDays(-2), Now, -1, Core.GrmGetDoklady.ZobrazeniDodacichListu.Pouze_zvolene_typy)

                If lIDDoklad < 1 Then
                    MainForm.GetNew.RaiseProgress()
                    EnableCtrl()
                    Exit Sub
                End If

                ' Adding items to an existing bank-transfer document is refused when the partner
                ' has delivery notes blocked; only cash documents stay possible for such a
                ' customer.
                If Doklad.IDPaymentType(lIDDoklad) = Core.NETCore.Payments.Enums.PaymentMethods.Bank_transfer And Partner.BlokovatDodaciListy(iIDPartner) Then
                    Ixleza.Controls.UI.MsgboxTranslated("Zákazník má blokován výdej na dodací list nebo převodním příkazem protože má překročen kredit. Zákazníkovi je možné vystavit pouze doklad za hotové (paragon, faktura za hotové).", MsgBoxStyle.Information)
                    MainForm.GetNew.RaiseProgress()
                    EnableCtrl()
                    Exit Sub
                End If

            End If

            'Přidání výdejek do dokladu
            MainForm.GetNew.RaiseProgress(6, 2, LocalizedString(911))
            ' Every checked item across all customer nodes is moved into the document. The node
            ' key is the item ID.
            For Each objNodeOdZakaznika As Infragistics.Win.UltraWinTree.UltraTreeNode In treeFakturace.Nodes
                For Each objNodeVyskladneni As Infragistics.Win.UltraWinTree.UltraTreeNode In objNodeOdZakaznika.Nodes
                    If objNodeVyskladneni.Cells("Vydat").Value = CheckState.Checked Then

                        Warehouse.Vydejka.PolozkaDoDokladu(lIDDoklad, Val(objNodeVyskladneni.Key()))

                    End If
                Next
            Next


            MainForm.GetNew.RaiseProgress(6, 3, LocalizedString(912))
            ' Přepočet celkové ceny dokladu
            Doklad.PrepocetDokladu(lIDDoklad)
            ' Přidání automatických položek
            MainForm.GetNew.RaiseProgress(6, 4, LocalizedString(913))
            ' Automatic items and chained items are added to every kind except the issued credit
            ' note.
            If DruhDokladu <> Druhy.DobropisVydajovy Then
                AutomatedItems.PridatAutomatickePolozky(lIDDoklad, Core.frmAddService.DocumentType.Invoice)
            End If

            If DruhDokladu <> Druhy.DobropisVydajovy Then
                Polozka.AddChainedItems(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, lIDDoklad)
            End If

            MainForm.GetNew.RaiseProgress(6, 5, LocalizedString(914))
            ' The second recalculation makes the totals include the automatic and chained items
            ' added after the first one.
            Doklad.PrepocetDokladu(lIDDoklad)


            ' The form closes before the new document opens, so the result is shown without the
            ' billing form behind it.
            Me.Close()

            EnableCtrl()

            MainForm.GetNew.RaiseProgress(6, 6, LocalizedString(915))
            Core.NETCore.Doklady.UniversalController.Open(lIDDoklad)
            MainForm.GetNew.RaiseProgress()

        Catch ex As Exception
            ' On any error the handler reports it, and the progress and controls are reset because
            ' the normal exit path was not reached.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            MainForm.GetNew.RaiseProgress()
            EnableCtrl()
        Finally
            Database.Close(objReader, objCommand)
        End Try

    End Sub

    ''' <summary>
    ''' Obsluživá speciální případ vystavení faktur s názvem - Fakturovat jinak
    ''' </summary>
    Private Sub FakturovatJinak(ByVal IDPartner As Integer, ByVal DruhDokladu As Druhy, ByVal NovyDoklad As Boolean, ByVal PouzeHotove As Boolean)
        ' Unlike Fakturovat, the document header is built from the given partner instead of the
        ' issue slip, and the checked items are reassigned to that partner before they are added.
        If Not ValidateItems() Then
            Exit Sub
        End If

        Dim objCommand As New SqlCommand
        Dim objReader As SqlDataReader = Nothing
        objCommand.Connection = Database.Connection

        Try

            DisableCtrl()

            Dim lIDDoklad As Integer = -1
            MainForm.GetNew.RaiseProgress(6, 1, LocalizedString(910))

            Dim datDUZP As Date = Now
            If Not Core.Config.Global.Documents.Output.O.CurrentDayAsDateOfSupply Then
                If DruhDokladu = Druhy.VydanaFaktura Then
                    datDUZP = Now
                Else
                    datDUZP = GetDUZP()
                End If
            End If

            ' Transport is derived from the partner's transport service valid today combined with
            ' its payment type.
            Dim IDDoprava As Integer = Dopravy.Doprava.DopravakDopravniSluzbe(Partner.IDDopravniSluzba(IDPartner, Now), Partner.PaymentType(IDPartner))

            Select Case DruhDokladu
                Case Druhy.VydanaFaktura


                    Dim options = New Doklad.CreateOptions

                    With options
                        .DruhDokladu = Druhy.VydanaFaktura
                        .IDPartner = IDPartner
                        .IDPrijemce = IDPartner
                        .IDDoprava = IDDoprava
                        .IDFormaUhrady = Partner.PaymentType(IDPartner)
                    End With

                    ' The invoice uses the partner's default payment type unless PouzeHotove
                    ' overrides it below.
                    lIDDoklad = Doklad.Create(options)
                    Doklad.DUZP(lIDDoklad) = datDUZP

                    If PouzeHotove Then
                        Doklad.IDPaymentType(lIDDoklad) = Core.NETCore.Payments.Enums.PaymentMethods.Cash
                        Doklad.DatumSplatnost(lIDDoklad) = Now
                    End If

                Case Druhy.DobropisPrijmovy


                    Dim options = (New Doklad.CreateOptions)
                    With options
                        .DruhDokladu = Druhy.DobropisPrijmovy
                        .IDPartner = IDPartner
                        .IDPrijemce = IDPartner
                        .IDDoprava = IDDoprava
                        ' An income credit note is always created with cash as its payment form.
                        .IDFormaUhrady = Core.NETCore.Payments.Enums.PaymentTypes.Cash
                    End With
                    lIDDoklad = Doklad.Create(options)
                    Doklad.DUZP(lIDDoklad) = datDUZP

                ' Only issued invoices and income credit notes are supported here; any other kind
                ' leaves without creating a document.
                Case Else
                    MainForm.GetNew.RaiseProgress()
                    EnableCtrl()
                    Exit Sub
            End Select


            'Přidání výdejek do dokladu
            MainForm.GetNew.RaiseProgress(6, 2, LocalizedString(911))
            ' lstIDDoklad collects delivery notes whose items are all checked and can be handed
            ' over whole. lstIDDokladMirror collects single items from partly checked notes.
            ' lstIDDokladVydeje holds every checked item once, for adding to the document.
            Dim lstIDDoklad = New List(Of Integer)
            Dim lstIDDokladMirror = New List(Of Integer)
            Dim lstIDDokladVydeje = New List(Of Integer)

            For Each objNodeOdZakaznika As Infragistics.Win.UltraWinTree.UltraTreeNode In treeFakturace.Nodes
                For Each objNodeVyskladneni As Infragistics.Win.UltraWinTree.UltraTreeNode In objNodeOdZakaznika.Nodes
                    If objNodeVyskladneni.Cells("Vydat").Value = CheckState.Checked Then
                        Dim id As Integer = Val(objNodeVyskladneni.Key())
                        Dim idDoklad = Polozka.IDDokladSkladovy(id)

                        ' Example: note 50 holds items 1, 2 and 3. With 1 and 2 checked, both go
                        ' to the mirror list. With all three checked, note 50 goes to lstIDDoklad,
                        ' once per checked item.
                        If Not AreCheckedAllItemsFromDeliveryNote(idDoklad) Then
                            lstIDDokladMirror.Add(id)
                        Else
                            lstIDDoklad.Add(idDoklad)
                        End If

                        If Not lstIDDokladVydeje.Contains(id) Then
                            lstIDDokladVydeje.Add(id)
                        End If
                    End If
                Next
            Next

            ' Whole delivery notes are rewritten to the new partner as both customer and
            ' recipient, and their address details are re-imported.
            For Each itm In lstIDDoklad
                Warehouse.Vydejka.IDOdberatel(itm) = IDPartner
                Warehouse.Vydejka.IDPrijemce(itm) = IDPartner

                Warehouse.Vydejka.ImportInfoOdberatel(itm, IDPartner)
                Warehouse.Vydejka.ImportInfoPrijemce(itm, IDPartner)
            Next
            ' A new issue slip is created only when some items come from partly checked notes. It
            ' is created in the session's warehouse with the partner as customer and recipient,
            ' and those items are moved onto it so the original note keeps its unchecked items.
            If lstIDDokladMirror.Count > 0 Then
                Dim Flownumber As Integer = Warehouse.Vydejka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDPartner, IDPartner, DruhVydeje.Faktura, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False, -1, New Warehouse.Vydejka.CreateOptions)

                For Each itm In lstIDDokladMirror
                    Polozka.IDDokladSkladovy(itm) = Flownumber
                Next

            End If

            ' Items are added to the document only after their slips carry the new partner, so the
            ' document takes items that already belong to it.
            For Each itm In lstIDDokladVydeje
                Warehouse.Vydejka.PolozkaDoDokladu(lIDDoklad, itm)
            Next

            MainForm.GetNew.RaiseProgress(6, 3, LocalizedString(912))
            ' Přepočet celkové ceny dokladu
            Doklad.PrepocetDokladu(lIDDoklad)
            ' Přidání automatických položek
            MainForm.GetNew.RaiseProgress(6, 4, LocalizedString(913))
            If DruhDokladu <> Druhy.DobropisVydajovy Then
                AutomatedItems.PridatAutomatickePolozky(lIDDoklad, Core.frmAddService.DocumentType.Invoice)
            End If
            If DruhDokladu <> Druhy.DobropisVydajovy Then
                Polozka.AddChainedItems(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, lIDDoklad)
            End If
            MainForm.GetNew.RaiseProgress(6, 5, LocalizedString(914))
            ' The second recalculation makes the totals include the automatic and chained items.
            Doklad.PrepocetDokladu(lIDDoklad)

            Me.Close()
            EnableCtrl()

            MainForm.GetNew.RaiseProgress(6, 6, LocalizedString(915))
            Core.NETCore.Doklady.UniversalController.Open(lIDDoklad)
            MainForm.GetNew.RaiseProgress()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            MainForm.GetNew.RaiseProgress()
            EnableCtrl()
        Finally
            Database.Close(objReader, objCommand)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the checked items to another warehouse instead of billing them. It returns True only
    ''' when a transfer document was created, which is then opened.
    ''' </summary>
    Private Function VytvoritPrevod() As Boolean
        Dim objSession As CurrentSessionInfo = mdCurrent.GetCurrentSessionInfo()

        'Provede "perfektní" kontrolu všech položek
        If Not ValidateItems() Then
            Return False
        End If

        ' The user picks the target warehouse. The current session warehouse is passed as the
        ' preselected or excluded one, and a result below 1 means no choice, so nothing is
        ' changed.
        Dim IDSkladKonec As Integer = Warehouse.UI.GelList_Sklady(-1, objSession.IDSklad, True, "Výběr skladu", "")

        If IDSkladKonec < 1 Then
            Return False
        End If

        Dim objCommand As New SqlCommand
        Dim objReader As SqlDataReader = Nothing
        objCommand.Connection = Database.Connection

        Try
            DisableCtrl()
            MainForm.GetNew.RaiseProgress(6, 2, "Vytváření převodu")

            'Načtení vydejek do převodu
            Dim lstVydejka As New List(Of Integer)
            ' Receives the same IDs as lstVydejka; only lstVydejka is read afterwards.
            Dim lstDokladySkladove As New List(Of Integer)

            'Postupně projede celý uzel a zjistí hodnoty které můžeme předat
            For Each objNodeOdZakaznika As Infragistics.Win.UltraWinTree.UltraTreeNode In treeFakturace.Nodes
                For Each objNodeVyskladneni As Infragistics.Win.UltraWinTree.UltraTreeNode In objNodeOdZakaznika.Nodes
                    If objNodeVyskladneni.Cells("Vydat").Value = CheckState.Checked Then

                        Dim dblID As Integer = Val(objNodeVyskladneni.Key())

                        'Nejprve projdi kolekci a zjisti jaké vydejky chcci převádět
                        If Not lstVydejka.Contains(dblID) Then
                            lstVydejka.Add(dblID)
                        End If

                        'Toto je případná rekapitulace kolekcí (Kolekce sdružení)
                        If Not lstDokladySkladove.Contains(dblID) Then
                            lstDokladySkladove.Add(dblID)
                        End If

                    End If
                Next
            Next

            'Začátek převodu (Překáptalizační fáze)
            Dim lngFlownumberPrevod As Integer = -1

            ' With no checked items no transfer is created. The form still closes and the function
            ' returns False.
            If lstVydejka.Count > 0 Then
                lngFlownumberPrevod = Warehouse.Transfer.Create(objSession, objSession.IDSklad, IDSkladKonec, "")
                If lngFlownumberPrevod > 0 Then
                    MainForm.GetNew.RaiseProgress(6, 3, "Přidávání položek převodu")

                    For Each itm In lstVydejka

                        ' The target stock card is the card of the same product in the target
                        ' warehouse; a missing card gives 0 or less.
                        Dim IDSkladKarta = Warehouse.Polozka.IDSkladKarta(itm)
                        Dim mnozstvi As Double = Vydane.Polozka.Mnozstvi(itm)

                        Dim IDProduktu = Warehouse.SkladoveKarty.Karta.IDProdukt(IDSkladKarta)
                        'Zjištění atributů
                        Dim varitovo = Warehouse.SkladoveKarty.Karta.GetID(IDProduktu, IDSkladKonec, True)

                        ' Items whose product has no card in the target warehouse are skipped and
                        ' stay on their issue slip.
                        If varitovo > 0 Then
                            Dim NewID As Integer = Warehouse.Transfer.CreateItemWithNoMove(lngFlownumberPrevod, IDSkladKarta, varitovo, mnozstvi, "Převod z fakturace výdejek", -1)
                            If NewID > 0 Then
                                ' The item is removed from the issue slip only after its transfer
                                ' item was created, so a failed creation leaves it where it was.
                                Warehouse.Vydejka.DeleteItem(itm, False)
                            End If
                        End If


                    Next
                    MainForm.GetNew.RaiseProgress(6, 5, "Zápis převodu na sklad")
                    ' The whole transfer is posted in one phase from the session warehouse to the
                    ' chosen one after all items were added.
                    Warehouse.Transfer.OnePhaseMove(objSession, lngFlownumberPrevod, 12, 203, objSession.IDSklad, IDSkladKonec)
                End If
            End If

            ' The form closes even when no transfer was made.
            Me.Close()

            EnableCtrl()

            MainForm.GetNew.RaiseProgress(6, 6, "Dokončení převodu")
            If lngFlownumberPrevod > 0 Then
                Warehouse.Transfer.GetNew.Open(lngFlownumberPrevod)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' On error the handler reports it and False is returned; Finally still closes the
            ' database objects and resets the progress.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            EnableCtrl()
            Return False
        Finally
            Database.Close(objReader, objCommand)
            MainForm.GetNew.RaiseProgress()
        End Try
    End Function
#End Region


    ''' <summary>
    ''' Funkce pro zkontrolování zda byly zaškrtnuty všechny položky z daného dodacího listu
    ''' </summary>
    ''' <returns>True - Zaškrtnuty všechny položky
    ''' False - Nezaškrtnuty všechny položky</returns>
    Private Function AreCheckedAllItemsFromDeliveryNote(ByVal IDVydejka As Integer) As Boolean
        ' Decides whether the user checked every item of one issue slip, so the caller knows
        ' whether the whole slip can be handed over or only single items.
        Dim objCommand As New SqlCommand
        Dim objReader As SqlDataReader = Nothing
        objCommand.Connection = Database.Connection

        Try
            Dim lstVydejkaCelkem As New List(Of Integer)
            Dim lstVydejkaZaskrtnutych As New List(Of Integer)

            'Načítání položek z dodacího listu
            objCommand.CommandText = "SELECT ID FROM DOKLADY_Polozky with (nolock) WHERE ID_Prijemka=" & IDVydejka & " AND ID_Typ=" & 1
            objReader = objCommand.ExecuteReader
            While objReader.Read
                If Not lstVydejkaCelkem.Contains(objReader("ID")) Then
                    lstVydejkaCelkem.Add(objReader("ID"))
                End If
            End While
            ' The reader is closed here because the same command and connection are not used again
            ' until Finally.
            objReader.Close()
            Dim lngID As Integer
            'Načítání položek z výdejky
            For Each objNodeOdZakaznika As Infragistics.Win.UltraWinTree.UltraTreeNode In treeFakturace.Nodes
                For Each objNodeVyskladneni As Infragistics.Win.UltraWinTree.UltraTreeNode In objNodeOdZakaznika.Nodes
                    If objNodeVyskladneni.Cells("Vydat").Value = CheckState.Checked Then
                        lngID = Val(objNodeVyskladneni.Key())
                        If Not lstVydejkaZaskrtnutych.Contains(lngID) Then
                            lstVydejkaZaskrtnutych.Add(lngID)
                        End If
                    End If
                Next
            Next
            'Test zaškrtnutých položek
            For Each item As Integer In lstVydejkaCelkem
                If Not lstVydejkaZaskrtnutych.Contains(item) Then
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' A database error is reported and treated as not fully checked, so the caller takes
            ' the single-item path.
            Return False
        Finally
            Database.Close(objReader, objCommand)
        End Try
    End Function

#End Region

#Region "Private support methods"

#End Region
#Region "Public"

#End Region

#Region "Public support methods"

#End Region
#End Region
End Class
