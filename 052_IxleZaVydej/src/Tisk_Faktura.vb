' Nacist prepares the invoice print form for one issued document: the payment-settlement options,
' the print templates, the printers and the e-mail defaults. It calls GetDocInfo first. The
' Castka.Uhrada check that follows needs Castka to be set by then, and the later steps read
' iIDPrijemce, iIDDoprava and iIDKontakt. Settlement options are enabled or ticked from the
' payment method, from whether the user has a cash register and from whether the document was
' already paid at the register. Template and printer lists load in a fixed order, then the e-mail
' recipients and attachments come from the partner's settings or from global defaults. Any failure
' goes to ErrorHandler, and SetTlacitka runs at the end either way.
#Region "Imports"
Imports Core.NETCore.UI
Imports Core.NETCore.Doklady
Imports Core.NETCore.Doklady.UniversalController
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.NETCore.Udalosti.Actions.System
Imports Core.NETCore.Documents
Imports Core.NETCore.Partneri.Email
Imports Core.NETCore.Documents.Settings
Imports Core.NETCore.Partneri
Imports Core.NETCore.Users.DB
Imports Core.NETCore.Configs
Imports Core.NETCore.Users
Imports Core.NETCore.Users.Enums
Imports Core.Shared.Types.Documents
Imports Core.NETCore.Payments
Imports Core.NETCore.Payments.Enums
#End Region

Partial Public Class Tisk_Faktura
    Inherits Ixleza.Controls.IForm

#Region "Declarations"

    ''' <summary>
    ''' Settlement state of the current document; its Uhrada value decides whether the settlement
    ''' options are offered at all or locked as already paid at the cash register.
    ''' </summary>
    Private Castka As CastkaDokladu
    ''' <summary>
    ''' Contact whose other and e-shop e-mail addresses fill the recipient box when the partner has
    ''' no issued-document e-mail settings; a value of zero or less skips that collection.
    ''' </summary>
    Private iIDKontakt As Integer
    ''' <summary>
    ''' Transport record that decides the default label and postal-order templates, whether those
    ''' checkboxes start ticked, and whether a packing list is generated.
    ''' </summary>
    Private iIDDoprava As Integer
    ''' <summary>
    ''' Recipient partner, used to pick the partner's default invoice and delivery-note templates
    ''' and its e-mailing settings.
    ''' </summary>
    Private iIDPrijemce As Integer

    Friend WithEvents cboDokumentProUcetnictvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboTiskarnaProUcetnictvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtEmailAdress As Ixleza.Controls.ITextEditor
    Friend WithEvents optUhradaRozvoz As Ixleza.Controls.IStandardOption
    Friend WithEvents cboRidic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optUhradaPokladna As Ixleza.Controls.IStandardOption
    Friend WithEvents optPrevodniPrikaz As Ixleza.Controls.IStandardOption
    Friend WithEvents lblPokladnaInfo As Ixleza.Controls.ILabel
    ''' <summary>
    ''' Holds which attachment kinds go with the e-mail; Nacist fills it from the partner's
    ''' settings, or falls back to PDF only.
    ''' </summary>
    Friend WithEvents PrintEmailAttachment1 As Core.PrintEmailAttachment
    Friend WithEvents txtEmailObsah As Ixleza.Controls.ITextEditor
    Friend WithEvents chkSendByEmail As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ChkPoklDoklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Chk_NakList As Ixleza.Controls.IStandardCheckBox

#End Region

#Region "Methods"

#Region "Základní"
    Private Sub Nacist()
        Try
            GetDocInfo()

            ' Drivers of the delivery run that belongs to the document's transport are passed to
            ' the list of driver/courier users.
            Dim Ridici = Core.NETCore.Dopravy.Doprava.RozvozIDRidic(Vydane.Doklad.IDDoprava(Me.iIDDoklad))
            NETCore.Users.UI.FillListOfUsers(Me.cboRidic, Ridici, UserTypes.RidicKurýr, False, False, True)

            'pokud se nejedná o prodej v pokladně
            If Me.Castka.Uhrada <> StavDokladu.UhrazenoVPokladne Then
                'schování upozornění
                Me.lblPokladnaInfo.Visible = False

                ' Geis, card and PayPal let a user with a cash register choose among all three
                ' settlement options. Without a register, the cash option and the cash-voucher
                ' checkbox are disabled.
                If iZpusobPlatby = PaymentMethods.Geis Then
                    ' uživatel má pokladnu =? je možno volit mezi všemi způsoby platby
                    If User.MaPokladnu Then
                        Me.optPrevodniPrikaz.Enabled = True
                        Me.optUhradaPokladna.Enabled = True
                        Me.optUhradaRozvoz.Enabled = True

                        ' A Geis document on a delivery run defaults to payment on delivery, and
                        ' the cash voucher cannot be printed then; otherwise it defaults to the
                        ' cash register.
                        If Core.NETCore.Dopravy.Doprava.Rozvoz(Vydane.Doklad.IDDoprava(iIDDoklad)) Then
                            Me.optUhradaRozvoz.Checked = True
                            Me.ChkPoklDoklad.Enabled = False
                        Else
                            Me.optUhradaPokladna.Checked = True
                        End If
                    Else
                        ' Without a cash register, a Geis document can only be settled on
                        ' delivery.
                        Me.optPrevodniPrikaz.Enabled = False
                        Me.optUhradaPokladna.Enabled = False
                        Me.ChkPoklDoklad.Enabled = False

                        Me.optUhradaRozvoz.Enabled = True
                        Me.optUhradaRozvoz.Checked = True
                    End If

                ElseIf iZpusobPlatby = PaymentMethods.Kartou Then
                    ' uživatel má pokladnu =? je možno volit mezi všemi způsoby platby
                    If User.MaPokladnu Then
                        Me.optPrevodniPrikaz.Enabled = True
                        Me.optUhradaPokladna.Enabled = True
                        Me.optUhradaRozvoz.Enabled = True

                        Me.optPrevodniPrikaz.Checked = True
                    Else
                        ' Card payment without a cash register still allows bank transfer (the
                        ' default) or payment on delivery.
                        Me.optPrevodniPrikaz.Enabled = True
                        Me.optUhradaPokladna.Enabled = False
                        Me.ChkPoklDoklad.Enabled = False

                        Me.optUhradaRozvoz.Enabled = True
                        Me.optPrevodniPrikaz.Checked = True
                    End If
                ElseIf iZpusobPlatby = PaymentMethods.Paypal Then
                    ' uživatel má pokladnu =? je možno volit mezi všemi způsoby platby
                    If User.MaPokladnu Then
                        Me.optPrevodniPrikaz.Enabled = True
                        Me.optUhradaPokladna.Enabled = True
                        Me.optUhradaRozvoz.Enabled = True

                        Me.optPrevodniPrikaz.Checked = True
                    Else
                        ' Same outcome as the card branch: bank transfer ticked, delivery still
                        ' selectable, cash register locked.
                        Me.optPrevodniPrikaz.Enabled = True
                        Me.optUhradaPokladna.Enabled = False
                        Me.ChkPoklDoklad.Enabled = False

                        Me.optUhradaRozvoz.Enabled = True
                        Me.optPrevodniPrikaz.Checked = True
                    End If
                Else
                    'nelze vybírat způsob uhrazení => vždy převodní příkaz
                    Me.optPrevodniPrikaz.Enabled = False
                    ' Any other payment method offers no choice. Only bank transfer stays ticked,
                    ' and the cash-voucher template and driver lists are disabled too.
                    Me.optUhradaPokladna.Enabled = False
                    Me.ChkPoklDoklad.Enabled = False
                    Me.optUhradaRozvoz.Enabled = False

                    Me.optPrevodniPrikaz.Checked = True
                    Me.optUhradaPokladna.Checked = False
                    Me.optUhradaRozvoz.Checked = False

                    Me.CboDocPrijmovyDoklad.Enabled = False
                    Me.cboRidic.Enabled = False

                    Me.optPrevodniPrikaz.Checked = True
                End If

                ' With this user preference, every settlement option is unticked so the user has
                ' to pick one explicitly. The Enabled states set above are left as they are.
                If Core.Settings.User.UserInterface.AllwaysChosePayment(Me.iIDUser) Then
                    Me.optPrevodniPrikaz.Checked = False
                    Me.optUhradaPokladna.Checked = False
                    Me.ChkPoklDoklad.Enabled = False
                    Me.optUhradaRozvoz.Checked = False
                End If
            Else
                ' The document was already paid at the cash register: the notice is shown and
                ' every settlement option is cleared and locked.
                Me.lblPokladnaInfo.Visible = True

                Me.optPrevodniPrikaz.Enabled = False
                Me.optUhradaPokladna.Enabled = False
                Me.ChkPoklDoklad.Enabled = False
                Me.optUhradaRozvoz.Enabled = False

                Me.optPrevodniPrikaz.Checked = False
                Me.optUhradaPokladna.Checked = False
                Me.optUhradaRozvoz.Checked = False

                Me.CboDocPrijmovyDoklad.Enabled = False
                Me.cboRidic.Enabled = False
            End If

            ' Lets the form repaint and process pending messages between the slower list loads.
            Application.DoEvents()

            ' Domestic documents get the plain invoice template. For foreign ones, the template
            ' follows the price type: a foreign BezDPH document preselects the tiskFakturaBezDPH
            ' base report. Each call also passes the partner's default invoice template.
            If Not Doklad.JeZahranicni(Me.iIDDoklad) Then
                Core.Printing.UI.GetList_AvailableDocs2(Me.PrintGroup, Me.CboDokument, Core.NETCore.Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.tiskFaktura), Partner.DefaultPrintReportForGroup(Me.iIDPrijemce, Partner.DefaultReportGroup.Invoices))
            Else
                Select Case Doklad.TypCeny(Me.iIDDoklad)
                    Case Vydane.Enums.TypCeny.BezDPH
                        'bez DPH
                        Core.Printing.UI.GetList_AvailableDocs2(Me.PrintGroup, Me.CboDokument, Core.NETCore.Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.tiskFakturaBezDPH), Partner.DefaultPrintReportForGroup(Me.iIDPrijemce, Partner.DefaultReportGroup.Invoices))
                    Case Vydane.Enums.TypCeny.SDPH
                        'DPH
                        Core.Printing.UI.GetList_AvailableDocs2(Me.PrintGroup, Me.CboDokument, Core.NETCore.Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.tiskFakturaSDPH), Partner.DefaultPrintReportForGroup(Me.iIDPrijemce, Partner.DefaultReportGroup.Invoices))
                    ' Any other price type leaves CboDokument unfilled, so the printer lookup
                    ' below falls into its Catch.
                    Case Else
                End Select
            End If
            Application.DoEvents()

            'doklady pro účetnictví
            Core.Printing.UI.GetList_AvailableDocs(Me.PrintGroup, Me.cboDokumentProUcetnictvi, Core.NETCore.Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.tiskFakturaProUcetni), False, True)
            'adresní štítek
            Me.ChkStitek.Checked = Core.Doprava.Setting.TisknoutStitek(Me.iIDDoprava)
            ' The label template is preselected only when the transport says to print a label;
            ' otherwise 0 is passed as the preselection.
            Core.Printing.UI.GetList_AvailableDocs(1, Me.CboDocAdresniStitek, If(Me.ChkStitek.Checked, Core.Doprava.Setting.IDTiskopisStitek(Me.iIDDoprava), 0), False, True)
            Application.DoEvents()

            'dodací listy
            Core.Printing.UI.GetList_AvailableDocs2(10, Me.CboDocDodaciList, Core.NETCore.Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.tiskDodaciList), Partner.DefaultPrintReportForGroup(Me.iIDPrijemce, Partner.DefaultReportGroup.DeliveryNotes))
            Application.DoEvents()

            'tisk pokladnícho dokladu
            Me.ChkPoklDoklad.Checked = Core.Config.Global.Documents.Output.O.PrintCashVoucher
            ' The cash-voucher list loads with 0 as preselection. Its checkbox default comes from
            ' the global output setting, not from the transport.
            Core.Printing.UI.GetList_AvailableDocs(20, Me.CboDocPrijmovyDoklad, 0, False, True)
            Application.DoEvents()

            ' složenky
            Me.ChkPoukazka.Checked = Core.Doprava.Setting.TisknoutSlozenku(Me.iIDDoprava)
            ' Same pattern as the address label: the postal-order template is preselected only
            ' when the transport asks for a postal order.
            Core.Printing.UI.GetList_AvailableDocs(40, Me.CboPoukazka, If(Me.ChkPoukazka.Checked, Core.Doprava.Setting.IDTiskopisSlozenka(Me.iIDDoprava), 0), False, True)
            Application.DoEvents()

            ' The delivery-note checkbox follows the user's contact-centre setting, and the
            ' packing-list checkbox follows the transport.
            Me.ChkDodList.Checked = Core.Settings.User.ConatactCenter.PrintDeliveryNotesForInvoice(Me.iIDUser)
            Me.Chk_NakList.Checked = Core.NETCore.Dopravy.Doprava.PackingListGenerate(iIDDoprava)

            Try
                ' The printer defaults to the one stored for the selected invoice template. If
                ' nothing is selected, reading SelectedItem.DataValue throws, and the Catch loads
                ' the printer list with an empty printer name instead.
                Core.Printing.UI.GetList_Printers(Me.CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CType(Me.CboDokument.SelectedItem.DataValue, Integer)).Printer, Core.Enums.PrinterUseTCPServer.UseDefault)
                Application.DoEvents()
            Catch
                Core.Printing.UI.GetList_Printers(Me.CboTiskarna, "", Core.Enums.PrinterUseTCPServer.UseDefault)
                Application.DoEvents()
            End Try


            Try
                ' Same fallback for the accounting copy: any failure reading its template's
                ' printer setting yields the list with an empty printer name.
                Core.Printing.UI.GetList_Printers(Me.cboTiskarnaProUcetnictvi, Core.Setting.SettingForPrint.DocumentSetting(CType(Me.cboDokumentProUcetnictvi.SelectedItem.DataValue, Integer)).Printer, Core.Enums.PrinterUseTCPServer.UseDefault)
                Application.DoEvents()
            Catch
                Core.Printing.UI.GetList_Printers(Me.cboTiskarnaProUcetnictvi, "", Core.Enums.PrinterUseTCPServer.UseDefault)
                Application.DoEvents()
            End Try

            ' The partner's e-mailing settings for issued documents decide both the recipients and
            ' the attachment kinds.
            Dim EmailSettings = Core.NETCore.Partneri.Email.GetPartnerEmailingSettings(Me.iIDPrijemce)

            Me.txtEmailObsah.Text = Core.Setting.SettingForPrint.EmailBody(Me.PrintGroup)

            ' If the partner has at least one attachment kind enabled, the recipients and
            ' attachment flags come straight from the partner's settings.
            If EmailSettings.VydaneDoklady.SendPDF Or EmailSettings.VydaneDoklady.SendIxlezaXML Or EmailSettings.VydaneDoklady.SendItems Or EmailSettings.VydaneDoklady.SendApsi Then
                Me.txtEmailAdress.Text = EmailSettings.VydaneDoklady.EmailRecipients
                Me.txtEmailAdress.Enabled = True

                ' Sending is ticked only for a non-blank address: a value of three spaces trims to
                ' length 0 and leaves the checkbox as it was.
                If Trim(Me.txtEmailAdress.Text).Length > 0 Then
                    Me.chkSendByEmail.Checked = True
                End If


                Me.PrintEmailAttachment1.SendPDF = EmailSettings.VydaneDoklady.SendPDF
                Me.PrintEmailAttachment1.SendEDI = EmailSettings.VydaneDoklady.SendIxlezaXML
                Me.PrintEmailAttachment1.SendItems = EmailSettings.VydaneDoklady.SendItems
                Me.PrintEmailAttachment1.SendItemsFormat = EmailSettings.VydaneDoklady.ItemsExportType
                Me.PrintEmailAttachment1.SendApsi = EmailSettings.VydaneDoklady.SendApsi
            Else
                ' Otherwise the contact's other e-mails are joined, each followed by a semicolon,
                ' so two addresses give a text that ends in a semicolon.
                If iIDKontakt > 0 Then
                    Me.txtEmailAdress.Text = ""
                    'jinak mailování není povoleno a je nalezená nejaké zaslání přes email
                    Dim Others = GetPartnerOthersEmails(Me.iIDKontakt)
                    For Each Item In Others.Values
                        Me.txtEmailAdress.Text += Item.Content & ";"
                    Next
                    ' E-shop/branch addresses are appended after the others unless the global
                    ' setting excludes them.
                    If Not Core.Setting.SettingForPrint.NotAddEmailsOfBranchesForSendingDocuments Then
                        Dim Eshop = GetPartnerEshopEmails(Me.iIDKontakt)
                        For Each Item In Eshop.Values
                            Me.txtEmailAdress.Text += Item.Content & ";"
                        Next
                    End If
                End If

                ' For these default addresses the global setting decides: with e-mailing not allowed,
                ' the send checkbox is unticked and locked, so Print sends nothing. A partner's own
                ' e-mailing settings (above) stand.
                If Core.Setting.SettingForPrint.AllowSendDocumentsViaEmail Then
                    Me.txtEmailAdress.Enabled = True
                Else
                    Me.txtEmailAdress.Enabled = False
                    Me.chkSendByEmail.Checked = False
                    Me.chkSendByEmail.Enabled = False
                End If


                ' Without partner settings, only a PDF is attached and the items export format is
                ' set to PDF as well.
                Me.PrintEmailAttachment1.SendPDF = True
                Me.PrintEmailAttachment1.SendEDI = False
                Me.PrintEmailAttachment1.SendApsi = False
                Me.PrintEmailAttachment1.SendItems = False
                Me.PrintEmailAttachment1.SendItemsFormat = Core.NETCore.Exporting.DataExporter.ExportType.PDF
            End If

        Catch ex As Exception
            ' The exception is reported together with this method, and every step after the
            ' failing one is skipped for this load.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs even after an error, so the buttons match whatever state the controls reached.
            SetTlacitka()
        End Try
    End Sub
#End Region

#End Region

End Class
