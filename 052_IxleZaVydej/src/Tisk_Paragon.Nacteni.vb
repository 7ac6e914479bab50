Imports Core
Imports Core.NETCore
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.NETCore.Documents
Imports Core.NETCore.Doklady
Imports Core.NETCore.Documents.ReportFile
Imports Core.NETCore.Hardware
Imports Core.NETCore.Partneri
Imports Core.NETCore.UI
Imports IxleZa.Printing
Imports Core.NETCore.EDI
Imports Core.NETCore.Users

Partial Public Class Tisk_Paragon
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Fills the window for the current document. An exception at any step is passed to
    ''' ErrorHandler and the remaining steps are skipped, so controls keep whatever state they had
    ''' reached.
    ''' </summary>
    Private Sub Nacist()
        Try

            ' The printer list below reads the selected item of this combo, so this list has to be
            ' loaded first.
            Core.Printing.UI.GetList_AvailableDocs(PrintReportGroup.Doklady_Prodej_Doklad, CboDocDodaciList)

            ' Processes pending window messages so the form can repaint between list loads. Any
            ' queued user input is also handled here, so event handlers may run before Nacist
            ' finishes.
            Application.DoEvents()

            Try
                ' If no report is selected or the saved setting for it cannot be read, this throws
                ' and the catch fills the printer list without a preset printer.
                Core.Printing.UI.GetList_Printers(cboTiskarnaDodaciListy, Setting.SettingForPrint.DocumentSetting(CInt(CboDocDodaciList.SelectedItem.DataValue)).Printer)
                Application.DoEvents()
            Catch ex As Exception
                Core.Printing.UI.GetList_Printers(cboTiskarnaDodaciListy)
                Application.DoEvents()
            End Try

            ' The driver preselected is the one on the delivery route of the document's transport.
            Users.UI.FillListOfUsers(cboRidic, Dopravy.Doprava.RozvozIDRidic(Doklady.Vydane.Doklad.IDDoprava(iIDDoklad)), Users.Enums.UserTypes.Ridic)

            ' When PouzivatFiskalniModul is False, this window prints its own documents and the
            ' fiscal-register controls are switched off.
            If FI.PouzivatFiskalniModul = False Then

                Me.chkPrintViaFM.Enabled = False
                Me.chkPrintName2.Enabled = False
                Me.btnFMConfig.Visible = False

                Me.CboDokument.Enabled = True
                Me.CboTiskarna.Enabled = True
                Me.BtnNahled.Enabled = True
                Me.nm_Kopie.Enabled = True
                Me.chkDontPrintDokument.Enabled = True

                ' This runs before the report lists, which read PrintGroup and i_ID_Prijemce.
                GetDocumentDetails()
                ' Unlike the plain call on the next line, this one also passes the partner's
                ' default Paragon report.
                Core.Printing.UI.GetList_AvailableDocs2(PrintGroup, CboDokument, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.Vydej_Paragon), Partner.DefaultPrintReportForGroup(i_ID_Prijemce, Partner.DefaultReportGroup.Paragon))
                Core.Printing.UI.GetList_AvailableDocs(PrintGroup, cboDokumentProUcetnictvi, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.VydejProUcet_Paragon))


                Dim udcastka As UniversalController.CastkaDokladu
                udcastka = UniversalController.Castka(iIDDoklad)
                ' For an unpaid document the payment option is preselected by priority: delivery
                ' route first, then card, otherwise cash.
                If udcastka.Uhrada <> UniversalController.StavDokladu.Uhrazeno Then

                    Me.lblPokladnaInfo.Visible = False

                    If Dopravy.Doprava.Rozvoz(Doklady.Vydane.Doklad.IDDoprava(iIDDoklad)) Then
                        Me.optUhradaRozvoz.Checked = True

                    ElseIf Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) = Payments.Enums.PaymentMethods.Card Then
                        Me.OptKarta.Checked = True
                    Else
                        Me.optUhradaPokladna.Checked = True
                    End If

                    Me.optUhradaPokladna.Enabled = True
                    Me.optUhradaRozvoz.Enabled = True
                    ' This runs after the preselection and clears it, so users with this setting
                    ' must pick a payment option themselves.
                    If Core.Settings.User.UserInterface.AllwaysChosePayment(CurrentConnection.mdCurrent.User.ID) Then
                        Me.optUhradaPokladna.Checked = False
                        Me.optUhradaRozvoz.Checked = False
                        Me.OptKarta.Checked = False
                    End If
                    ' This comes after the clearing above. A document already printed with a
                    ' driver assigned (ID above 0) gets delivery checked again even for those
                    ' users.
                    If Doklady.Vydane.Doklad.Tisknuto(iIDDoklad) Then
                        If Doklady.Vydane.Doklad.RozvozIDRidic(iIDDoklad) > 0 Then Me.optUhradaRozvoz.Checked = True
                    End If

                Else
                    ' The document is already paid, so all payment options and the pay-only button
                    ' are locked with nothing checked.
                    Me.lblPokladnaInfo.Visible = True
                    Me.cboRidic.Enabled = False
                    Me.optUhradaPokladna.Enabled = False
                    Me.optUhradaRozvoz.Enabled = False
                    Me.optUhradaPokladna.Checked = False
                    Me.optUhradaRozvoz.Checked = False
                    Me.OptKarta.Checked = False
                    Me.btnJenUhradit.Enabled = False
                    Me.OptKarta.Enabled = False
                End If

                Try

                    ' The printer default follows the report selected in CboDokument, so this must
                    ' run after that list is loaded. If nothing is selected, the catch loads
                    ' printers without a preset.
                    Core.Printing.UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue).Printer)

                Catch ex As Exception

                    Core.Printing.UI.GetList_Printers(CboTiskarna)

                End Try

                Try

                    Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi, Setting.SettingForPrint.DocumentSetting(Me.cboDokumentProUcetnictvi.SelectedItem.DataValue).Printer)

                Catch ex As Exception

                    Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi)

                End Try


                'Pokud je zaskrtnuto Odeslat doklad na email jdoklad email
                Dim EmailSettings As NETCore.Partneri.Email.EmailingSettings
                EmailSettings = NETCore.Partneri.Email.GetPartnerEmailingSettings(i_ID_Prijemce)
                ' If any of the PDF, XML or items flags is set, the partner's own recipients and
                ' attachment choices are used. Sending is pre-checked only when the address text
                ' is not blank after trimming.
                If EmailSettings.VydaneDoklady.SendPDF = True Or EmailSettings.VydaneDoklady.SendIxlezaXML = True Or EmailSettings.VydaneDoklady.SendItems = True Then
                    Me.txtEmailAdress.Text = EmailSettings.VydaneDoklady.EmailRecipients
                    Me.txtEmailAdress.Enabled = True
                    If Trim(Me.txtEmailAdress.Text).Length > 0 Then Me.chkSendByEmail.Checked = True
                    PrintEmailAttachment1.SendPDF = EmailSettings.VydaneDoklady.SendPDF
                    PrintEmailAttachment1.SendEDI = EmailSettings.VydaneDoklady.SendIxlezaXML
                    PrintEmailAttachment1.SendItems = EmailSettings.VydaneDoklady.SendItems
                    PrintEmailAttachment1.SendItemsFormat = EmailSettings.VydaneDoklady.ItemsExportType
                Else
                    'Skrz kontakt
                    If i_ID_Kontakt > 0 Then
                        Me.txtEmailAdress.Text = ""
                        Dim EmailsMail As SortedList(Of String, PartnerContactInfo)
                        EmailsMail = Email.GetPartnerOthersEmails(i_ID_Kontakt)
                        Dim e As PartnerContactInfo
                        ' Each address is followed by a semicolon, so the text always ends with
                        ' one. For example, one other address and one e-shop address give "x;y;".
                        ' The other addresses come first, then the e-shop ones, and duplicates
                        ' across the two lists are kept.
                        For Each e In EmailsMail.Values
                            Me.txtEmailAdress.Text += e.Content + ";"
                        Next

                        EmailsMail = Email.GetPartnerEshopEmails(i_ID_Kontakt)
                        For Each e In EmailsMail.Values
                            Me.txtEmailAdress.Text += e.Content + ";"
                        Next
                    End If

                    ' For these default addresses, sending is possible only when sending documents by
                    ' e-mail is allowed in the print settings; otherwise the send checkbox is unticked
                    ' and locked, so Print sends nothing. A partner's own settings above stand.
                    If Setting.SettingForPrint.AllowSendDocumentsViaEmail = True Then
                        Me.txtEmailAdress.Enabled = True
                    Else
                        Me.txtEmailAdress.Enabled = False
                        Me.chkSendByEmail.Checked = False
                        Me.chkSendByEmail.Enabled = False
                    End If
                    'Defaultni zakovany export je do PDF
                    PrintEmailAttachment1.SendPDF = True
                    ' Without partner settings the attachment is PDF only. The items format is
                    ' still set so it has a value if the user turns items on.
                    PrintEmailAttachment1.SendEDI = False
                    PrintEmailAttachment1.SendItems = False
                    PrintEmailAttachment1.SendItemsFormat = NETCore.Exporting.DataExporter.ExportType.ExportToXLSContais
                End If

            Else '	Fiskalni modul je zapnuty - zrovna se pouzije tisk z fisklizace
                ' In the fiscal branch, e-mail sending is switched off and all payment options are
                ' locked. The block for each register type below enables them again only when the
                ' receipt has not yet been written to the register.
                Me.chkSendByEmail.Enabled = False
                Me.chkSendByEmail.Checked = False
                Me.optUhradaPokladna.Enabled = False
                Me.OptKarta.Enabled = False
                Me.optUhradaRozvoz.Enabled = False

                ' Card takes priority. Delivery is chosen only when AllowDeliveryPayment is set
                ' and the transport is a delivery route; otherwise cash is chosen.
                If Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) = Payments.Enums.PaymentMethods.Card Then
                    Me.OptKarta.Checked = True
                Else
                    If FI.AllowDeliveryPayment = True And Dopravy.Doprava.Rozvoz(Doklady.Vydane.Doklad.IDDoprava(iIDDoklad)) = True Then
                        Me.optUhradaRozvoz.Checked = True
                    Else
                        Me.optUhradaPokladna.Checked = True
                    End If
                End If

                GetDocumentDetails()

                ' If FiskalType matches none of these cases, no block runs. The payment options
                ' stay disabled and the report and printer combos are not filled.
                Select Case FI.FiskalType
                    Case Hardware.FiscalRegister.FiskalType.PNS

                        ' When the receipt is already in the register, the info label shows a
                        ' warning, the customer header is cleared and locked, and the payment
                        ' options stay locked.
                        Select Case ParagonWritedInFiskal
                            Case False
                                Me.InfoLabel1.InfoType = InfoLabel.InfoLabelType.Done
                                Me.InfoLabel1.SetInfoText(Translator.LocalizedString(997))
                                Me.chkPrintViaFM.Text = Translator.LocalizedString(998)
                                Me.chkFillRecHeader.Checked = Setting.SettingForPrint.FiskalFillCustomerHeader
                                Me.chkFillRecHeader.Enabled = True

                                Me.optUhradaPokladna.Enabled = True
                                Me.OptKarta.Enabled = True
                                If FI.AllowDeliveryPayment = True Then
                                    Me.optUhradaRozvoz.Enabled = True
                                End If

                            Case True
                                Me.InfoLabel1.InfoType = InfoLabel.InfoLabelType.Warning
                                Me.InfoLabel1.SetInfoText(Translator.LocalizedString(999))
                                Me.chkPrintViaFM.Text = Translator.LocalizedString(1000)
                                Me.chkFillRecHeader.Checked = False
                                Me.chkFillRecHeader.Enabled = False

                                Me.optUhradaPokladna.Enabled = False
                                Me.OptKarta.Enabled = False
                                Me.optUhradaRozvoz.Enabled = False

                                Me.optUhradaRozvoz.Enabled = False
                        End Select

                        'Zobrazi se volba FM parametru
                        Me.chkPrintName2.Enabled = True
                        Me.btnFMConfig.Visible = True

                        'Vypnuti vlastniho tisku
                        Me.chkPrintViaFM.Enabled = True
                        Me.chkPrintViaFM.Checked = True
                        Me.CboDokument.Enabled = False
                        Me.CboTiskarna.Enabled = False
                        ' PNS keeps preview enabled even though its own report and printer choices
                        ' are disabled. The other types disable preview.
                        Me.BtnNahled.Enabled = True
                        Me.nm_Kopie.Enabled = False
                        Me.chkDontPrintDokument.Enabled = False

                        ' The report lists are still loaded while their combos are disabled,
                        ' because the printer lookups below read their selected items.
                        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.Vydej_Paragon))
                        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, cboDokumentProUcetnictvi, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.VydejProUcet_Paragon))

                        ' For PNS the driver list is filled again with the current user
                        ' preselected, replacing the route driver chosen at the start. The other
                        ' types keep the first list.
                        Users.UI.FillListOfUsers(Me.cboRidic, Core.CurrentConnection.mdCurrent.User.ID, Users.Enums.UserTypes.Ridic)

                        Try
                            Core.Printing.UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue).Printer)
                        Catch ex As Exception
                            Core.Printing.UI.GetList_Printers(CboTiskarna)
                        End Try

                        Try
                            Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi, Setting.SettingForPrint.DocumentSetting(Me.cboDokumentProUcetnictvi.SelectedItem.DataValue).Printer)
                        Catch ex As Exception
                            Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi)
                        End Try

                    Case Hardware.FiscalRegister.FiskalType.DatecsOLD
                        Select Case ParagonWritedInFiskal
                            Case False
                                Me.InfoLabel1.InfoType = InfoLabel.InfoLabelType.Done
                                Me.InfoLabel1.SetInfoText(Translator.LocalizedString(997))
                                Me.chkPrintViaFM.Text = Translator.LocalizedString(998)
                                Me.chkPrintViaFM.Enabled = True
                                Me.chkPrintViaFM.Checked = True
                                Me.chkPrintName2.Checked = False
                                Me.chkPrintName2.Enabled = False

                                Me.chkFillRecHeader.Checked = Setting.SettingForPrint.FiskalFillCustomerHeader
                                Me.chkFillRecHeader.Enabled = True
                                ' Only the DatecsOLD, Datecs and Elcom types set the delivery-note
                                ' option, and only when the receipt is not yet in the register.
                                ' PNS and the already-written case leave it unchanged.
                                Me.ChkDodList.Checked = Setting.SettingForPrint.FiskalPrintDodaciList

                                Me.optUhradaPokladna.Enabled = True
                                Me.OptKarta.Enabled = True
                                If FI.AllowDeliveryPayment = True Then
                                    Me.optUhradaRozvoz.Enabled = True
                                End If

                            Case True
                                Me.InfoLabel1.InfoType = InfoLabel.InfoLabelType.Warning
                                Me.InfoLabel1.SetInfoText(Translator.LocalizedString(999))
                                Me.chkPrintViaFM.Text = Translator.LocalizedString(1000)
                                Me.chkPrintViaFM.Enabled = True
                                Me.chkPrintViaFM.Checked = True
                                Me.chkPrintName2.Checked = False
                                Me.chkPrintName2.Enabled = False

                                Me.chkFillRecHeader.Checked = False
                                Me.chkFillRecHeader.Enabled = False

                                Me.optUhradaPokladna.Enabled = False
                                Me.OptKarta.Enabled = False
                                Me.optUhradaRozvoz.Enabled = False
                        End Select

                        'Nezobrazi se volba pro tiskni FM parametru
                        Me.btnFMConfig.Visible = False
                        'Vypnuti vlastniho tisku
                        Me.CboDokument.Enabled = False
                        Me.CboTiskarna.Enabled = False
                        Me.BtnNahled.Enabled = False
                        Me.nm_Kopie.Enabled = False
                        Me.chkDontPrintDokument.Enabled = False

                        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.Vydej_Paragon))
                        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, cboDokumentProUcetnictvi, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.VydejProUcet_Paragon))

                        Try
                            Core.Printing.UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue).Printer)
                        Catch ex As Exception
                            Core.Printing.UI.GetList_Printers(CboTiskarna)
                        End Try

                        Try
                            Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi, Setting.SettingForPrint.DocumentSetting(Me.cboDokumentProUcetnictvi.SelectedItem.DataValue).Printer)
                        Catch ex As Exception
                            Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi)
                        End Try

                    Case Hardware.FiscalRegister.FiskalType.Datecs
                        Select Case ParagonWritedInFiskal
                            Case False
                                Me.InfoLabel1.InfoType = InfoLabel.InfoLabelType.Done
                                Me.InfoLabel1.SetInfoText(Translator.LocalizedString(997))
                                Me.chkPrintViaFM.Text = Translator.LocalizedString(998)
                                Me.chkPrintViaFM.Enabled = True
                                Me.chkPrintViaFM.Checked = True
                                Me.chkPrintName2.Checked = False
                                Me.chkPrintName2.Enabled = False

                                Me.chkFillRecHeader.Checked = Setting.SettingForPrint.FiskalFillCustomerHeader
                                Me.chkFillRecHeader.Enabled = True
                                Me.ChkDodList.Checked = Setting.SettingForPrint.FiskalPrintDodaciList

                                Me.optUhradaPokladna.Enabled = True
                                Me.OptKarta.Enabled = True
                                If FI.AllowDeliveryPayment = True Then
                                    Me.optUhradaRozvoz.Enabled = True
                                End If

                            Case True
                                Me.InfoLabel1.InfoType = InfoLabel.InfoLabelType.Warning
                                Me.InfoLabel1.SetInfoText(Translator.LocalizedString(999))
                                Me.chkPrintViaFM.Text = Translator.LocalizedString(1000)
                                Me.chkPrintViaFM.Enabled = True
                                Me.chkPrintViaFM.Checked = True
                                Me.chkPrintName2.Checked = False
                                Me.chkPrintName2.Enabled = False

                                Me.chkFillRecHeader.Checked = False
                                Me.chkFillRecHeader.Enabled = False

                                Me.optUhradaPokladna.Enabled = False
                                Me.OptKarta.Enabled = False
                                Me.optUhradaRozvoz.Enabled = False
                        End Select

                        'Nezobrazi se volba pro tiskni FM parametru
                        Me.btnFMConfig.Visible = False
                        'Vypnuti vlastniho tisku
                        Me.CboDokument.Enabled = False
                        Me.CboTiskarna.Enabled = False
                        Me.BtnNahled.Enabled = False
                        Me.nm_Kopie.Enabled = False
                        Me.chkDontPrintDokument.Enabled = False


                        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.Vydej_Paragon))
                        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, cboDokumentProUcetnictvi, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.VydejProUcet_Paragon))

                        Try
                            Core.Printing.UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue).Printer)
                        Catch ex As Exception
                            Core.Printing.UI.GetList_Printers(CboTiskarna)
                        End Try

                        Try
                            Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi, Setting.SettingForPrint.DocumentSetting(Me.cboDokumentProUcetnictvi.SelectedItem.DataValue).Printer)
                        Catch ex As Exception
                            Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi)
                        End Try

                    Case Hardware.FiscalRegister.FiskalType.Elcom
                        Select Case ParagonWritedInFiskal
                            Case False
                                Me.InfoLabel1.InfoType = InfoLabel.InfoLabelType.Done
                                Me.InfoLabel1.SetInfoText(Translator.LocalizedString(997))
                                Me.chkPrintViaFM.Text = Translator.LocalizedString(998)
                                Me.chkPrintViaFM.Enabled = True
                                Me.chkPrintViaFM.Checked = True
                                Me.chkPrintName2.Checked = False
                                Me.chkPrintName2.Enabled = False

                                Me.chkFillRecHeader.Checked = Setting.SettingForPrint.FiskalFillCustomerHeader
                                Me.chkFillRecHeader.Enabled = True
                                Me.ChkDodList.Checked = Setting.SettingForPrint.FiskalPrintDodaciList

                                Me.optUhradaPokladna.Enabled = True
                                Me.OptKarta.Enabled = True
                                If FI.AllowDeliveryPayment = True Then
                                    Me.optUhradaRozvoz.Enabled = True
                                End If

                            Case True
                                Me.InfoLabel1.InfoType = InfoLabel.InfoLabelType.Warning
                                Me.InfoLabel1.SetInfoText(Translator.LocalizedString(999))
                                Me.chkPrintViaFM.Text = Translator.LocalizedString(1000)
                                Me.chkPrintViaFM.Enabled = True
                                Me.chkPrintViaFM.Checked = True
                                Me.chkPrintName2.Checked = False
                                Me.chkPrintName2.Enabled = False

                                Me.chkFillRecHeader.Checked = False
                                Me.chkFillRecHeader.Enabled = False

                                Me.optUhradaPokladna.Enabled = False
                                Me.OptKarta.Enabled = False
                                Me.optUhradaRozvoz.Enabled = False
                        End Select

                        'Nezobrazi se volba pro tiskni FM parametru
                        Me.btnFMConfig.Visible = False
                        'Vypnuti vlastniho tisku
                        Me.CboDokument.Enabled = False
                        Me.CboTiskarna.Enabled = False
                        Me.BtnNahled.Enabled = False
                        Me.nm_Kopie.Enabled = False
                        Me.chkDontPrintDokument.Enabled = False

                        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.Vydej_Paragon))
                        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, cboDokumentProUcetnictvi, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.VydejProUcet_Paragon))

                        Try
                            Core.Printing.UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue).Printer)
                        Catch ex As Exception
                            Core.Printing.UI.GetList_Printers(CboTiskarna)
                        End Try

                        Try
                            Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi, Setting.SettingForPrint.DocumentSetting(Me.cboDokumentProUcetnictvi.SelectedItem.DataValue).Printer)
                        Catch ex As Exception
                            Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi)
                        End Try
                End Select

            End If

        Catch ex As Exception
            ' Any failure above ends loading here, and the remaining lists and options are not
            ' filled.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)

        End Try
    End Sub
End Class
