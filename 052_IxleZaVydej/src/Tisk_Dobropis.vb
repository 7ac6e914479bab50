' Dialog for printing an issued document and finishing its payment. On construction it loads the
' document's amounts and fills the template, printer, payment-option, driver and e-mail controls
' from document, partner, user and global settings. Option and check-box events keep dependent
' controls enabled or locked through SetTlacitka and the CheckedChanged handlers. Closing with OK
' runs Print, which prints the main and accounting copies and an optional address label, then
' either creates and prints a cash voucher or marks the document for delivery, and finally e-mails
' the chosen attachments. The document's printed, sent-by-email and last-report values are written
' back as these steps succeed or fail.
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core.NETCore.Doklady.Vydane.Doklad
Imports Core.NETCore.Partneri
Imports Core.NETCore.Documents
Imports Core.NETCore.Users
Imports Core.Setting
Imports Core.Config
Imports Core.NETCore.Pokladna

Public Class Tisk_Dobropis

    ''' <summary>
    ''' Print group passed to the main and accounting template lists and to the e-mail body and
    ''' subject lookups; the label and cash-voucher lists use their own group numbers.
    ''' </summary>
    Private PrintGroup As Integer = 4  'Pro dobropis
    ''' <summary>
    ''' Issued document ID; every lookup, print and write-back in the dialog keys on it, and the -1
    ''' default is replaced in the constructor.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    ''' <summary>
    ''' Partner contact ID, used for the default template and e-mail settings; Nacist gathers the
    ''' partner's other addresses only when it is above zero.
    ''' </summary>
    Private iIDKontakt As Integer = -1
    ''' <summary>
    ''' Amounts of the document, read once in the constructor; the fully-paid check in Nacist and
    ''' the cash dialog in Print both use this snapshot, not fresh values.
    ''' </summary>
    Private Castka As Core.NETCore.Doklady.UniversalController.CastkaDokladu

    Public Sub New(ByVal IDDoklad As Integer, ByVal IDKontakt As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDDoklad = IDDoklad
        iIDKontakt = IDKontakt
        ' Castka must be loaded before Nacist runs, because Nacist reads its payment state.
        Castka = Core.NETCore.Doklady.UniversalController.Castka(iIDDoklad)

        ' When this changes the box's value, its CheckedChanged handler fires at once and locks
        ' the accounting-copy controls before the dialog is shown.
        chkNetisDokladProUcetnictvi.Checked = SettingForPrint.DisableAccountPrint_Dobropis

        Nacist()
    End Sub


    ''' <summary>
    ''' Fills every control from stored data; checking an option button here raises its
    ''' CheckedChanged, so SetTlacitka has already set the cash-voucher controls for the chosen
    ''' option before the dialog appears.
    ''' </summary>
    Private Sub Nacist()

        ' Naplnění list boxů
        Core.NETCore.Users.UI.FillListOfUsers(cboRidic, Core.NETCore.Dopravy.Doprava.RozvozIDRidic(Core.NETCore.Doklady.Vydane.Doklad.IDDoprava(iIDDoklad)), Core.NETCore.Users.Enums.UserTypes.Ridic, False, False, True)

        'Check rights to dobírku
        If Castka.Uhrada = Core.NETCore.Doklady.UniversalController.StavDokladu.UhrazenZcelaTeduZahajen Then
            'Kontrola zda je již zaplaceno
            lblPokladnaInfo.Visible = True
            optPrevodniPrikaz.Enabled = False
            optUhradaPokladna.Enabled = False
            optUhradaRozvoz.Enabled = False

            optPrevodniPrikaz.Checked = False
            optUhradaPokladna.Checked = False
            optUhradaRozvoz.Checked = False

            CboDocPrijmovyDoklad.Enabled = False
            cboRidic.Enabled = False

        Else
            lblPokladnaInfo.Visible = False
            ' Payment type 1: a user with a cash register may choose any option, defaulting to
            ' delivery when the document's transport is a delivery run and to cash otherwise;
            ' without a register only delivery is offered and selected.
            If Core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) = 1 Then
                If Core.NETCore.Users.User.MaPokladnu Then
                    optPrevodniPrikaz.Enabled = True
                    optUhradaPokladna.Enabled = True
                    optUhradaRozvoz.Enabled = True

                    If Core.NETCore.Dopravy.Doprava.Rozvoz(Core.NETCore.Doklady.Vydane.Doklad.IDDoprava(iIDDoklad)) Then
                        optUhradaRozvoz.Checked = True

                    Else
                        optUhradaPokladna.Checked = True

                    End If

                Else
                    optPrevodniPrikaz.Enabled = False
                    optUhradaPokladna.Enabled = False
                    optUhradaRozvoz.Enabled = True

                    optUhradaRozvoz.Checked = True

                End If

            ElseIf Core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) = 2 Then
                If Core.NETCore.Users.User.MaPokladnu Then
                    optPrevodniPrikaz.Enabled = True
                    optUhradaPokladna.Enabled = True
                    optUhradaRozvoz.Enabled = True
                    optPrevodniPrikaz.Checked = True

                Else
                    optPrevodniPrikaz.Enabled = True
                    optUhradaPokladna.Enabled = False
                    optUhradaRozvoz.Enabled = True
                    optPrevodniPrikaz.Checked = True

                End If

            Else
                ' Any other payment type fixes the choice to transfer order and locks every option
                ' together with the voucher and driver lists.
                optPrevodniPrikaz.Enabled = False
                optUhradaPokladna.Enabled = False
                optUhradaRozvoz.Enabled = False

                optPrevodniPrikaz.Checked = True
                optUhradaPokladna.Checked = False
                optUhradaRozvoz.Checked = False

                CboDocPrijmovyDoklad.Enabled = False
                cboRidic.Enabled = False
                optPrevodniPrikaz.Checked = True

            End If



        End If

        ' The main template list depends on whether the document is foreign and on its price type;
        ' the non-foreign case and the foreign case without VAT also pass the partner's default
        ' template for issued documents, the foreign case with VAT does not.
        Dim JeZahranicni As Boolean = Core.NETCore.Doklady.Vydane.Doklad.JeZahranicni(iIDDoklad)
        If JeZahranicni = False Then
            'Naplnime listbox hodnotami tisko
            Core.Printing.UI.GetList_AvailableDocs2(PrintGroup, CboDokument, Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.VP_Adobropis), Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(iIDKontakt, Core.NETCore.Partneri.Partner.DefaultReportGroup.VydaneDoklady))

        ElseIf JeZahranicni = True Then
            ' A price type matching neither case leaves CboDokument unfilled, so the printer
            ' preselection below ends in its Catch.
            Select Case Core.NETCore.Doklady.Vydane.Doklad.TypCeny(Val(iIDDoklad))
                Case Core.NETCore.Doklady.Vydane.Enums.TypCeny.Bez_DPH
                    'Naplnime listbox hodnotami tisko - ZAHRANICE bez DPH
                    Core.Printing.UI.GetList_AvailableDocs2(PrintGroup, CboDokument, Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.VP_Adobropis_Zahranicni_bezDPH), Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(iIDKontakt, Core.NETCore.Partneri.Partner.DefaultReportGroup.VydaneDoklady))
                Case Core.NETCore.Doklady.Vydane.Enums.TypCeny.S_DPH
                    'Naplnime listbox hodnotami tisko - ZAHRANICE se DPH
                    Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.VP_Adobropis_Zahranicni), False, True)
            End Select
        End If

        ' The accounting copy list is always based on the VP_Faktura base report, whatever kind of
        ' document is printed.
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, cboDokumentProUcetnictvi, Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.VP_Faktura), False, True)

        ' Address-label templates come from print group 1 with no base report.
        Core.Printing.UI.GetList_AvailableDocs(1, CboDocAdresniStitek, 0, False, True)
        Application.DoEvents()
        'Naplnime listbox hodnotami doklad pokladni pro zapsani uhrady
        ChkPoklDoklad.Checked = Core.Config.[Global].Documents.Output.O.PrintCashVoucher
        ' The same global setting chooses which voucher kind Print creates, so this list and the
        ' voucher created later stay on matching branches; a value matching neither case leaves
        ' the list empty.
        Select Case Core.Config.[Global].Documents.Output.O.CorrectionPaymentConfimationType

            Case Core.NETCore.Pokladna.Enums.TypPohybu.Vydaj
                'PD vydajovy
                Core.Printing.UI.GetList_AvailableDocs(6, CboDocPrijmovyDoklad, 0, False, True)

            Case Core.NETCore.Pokladna.Enums.TypPohybu.Prijem
                'PD prijmovy
                Core.Printing.UI.GetList_AvailableDocs(20, CboDocPrijmovyDoklad, 0, False, True)

        End Select

        Application.DoEvents()


        'Nastavime defaultní tiskopis 
        Try
            ' Preselects the printer saved for the selected template; if nothing is selected or
            ' the lookup throws, the Catch repeats the call without a printer name.
            Core.Printing.UI.GetList_Printers(CboTiskarna, SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.VychoziChovaniTiskarny)

        Catch
            'Pokud nenajde zachovalou tiskarnu tak se prvni tiskarna 
            Core.Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.VychoziChovaniTiskarny)

        End Try

        Try
            ' Same preselection and fallback for the accounting copy, driven by its own template.
            Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi, SettingForPrint.DocumentSetting(cboDokumentProUcetnictvi.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.VychoziChovaniTiskarny)

        Catch
            Core.Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi, "", Core.Enums.PrinterUseTCPServer.VychoziChovaniTiskarny)

        End Try


        'Vyhledani partnerskeho nastaveni
        Dim PSett As Core.NETCore.Partneri.Email.EmailingSettings = Core.NETCore.Partneri.Email.GetPartnerEmailingSettings(Me.iIDKontakt)

        ' The body text is loaded for every partner; only the recipients and attachment flags
        ' depend on the partner's settings.
        txtEmailObsah.Text = SettingForPrint.EmailBody(Me.PrintGroup)

        ' Any attachment enabled in the partner's settings means those settings are used as they
        ' stand: their recipients and flags, with the send box ticked only when the address is not
        ' blank.
        If PSett.VydaneDoklady.SendPDF Or PSett.VydaneDoklady.SendIxlezaXML Or PSett.VydaneDoklady.SendItems Then
            txtEmailAdress.Text = PSett.VydaneDoklady.EmailRecipients
            txtEmailAdress.Enabled = True
            If Trim(txtEmailAdress.Text).Length > 0 Then
                chkSendByEmail.Checked = True

            End If
            PrintEmailAttachment1.SendPDF = PSett.VydaneDoklady.SendPDF
            PrintEmailAttachment1.SendEDI = PSett.VydaneDoklady.SendIxlezaXML
            PrintEmailAttachment1.SendItems = PSett.VydaneDoklady.SendItems
            PrintEmailAttachment1.SendItemsFormat = PSett.VydaneDoklady.ItemsExportType


        Else

            ' Recipients are gathered from the partner's other and e-shop addresses, each followed
            ' by a semicolon, so addresses a and b give a;b; and the text is cleared only here, so
            ' with no partner it keeps whatever it held.
            If iIDKontakt > 0 Then
                txtEmailAdress.Text = ""
                'Vyhledani e-mailu ve sloupcich emaily
                Dim Emaily As SortedList(Of String, Core.NETCore.Partneri.PartnerContactInfo) = Core.NETCore.Partneri.Email.GetPartnerOthersEmails(Me.iIDKontakt)
                For Each Item As Core.NETCore.Partneri.PartnerContactInfo In Emaily.Values
                    txtEmailAdress.Text &= Item.Content & ";"
                Next

                'Vyhledani e-mailu ve sloupcich email pro zaslani eshop objednavky
                Emaily = Core.NETCore.Partneri.Email.GetPartnerEshopEmails(Me.iIDKontakt)

                For Each Item As Core.NETCore.Partneri.PartnerContactInfo In Emaily.Values
                    txtEmailAdress.Text &= Item.Content & ";"
                Next

            End If

            ' Default attachments when the partner has no settings: PDF only, with the column
            ' export format preset.
            PrintEmailAttachment1.SendPDF = True
            PrintEmailAttachment1.SendEDI = False
            PrintEmailAttachment1.SendItems = False
            PrintEmailAttachment1.SendItemsFormat = Core.NETCore.Exporting.DataExporter.ExportType.API_format_Sloupce

            ' For these default addresses, with e-mailing not allowed the send checkbox is unticked
            ' and locked, so SetTlacitka keeps the field disabled and Print sends nothing. A
            ' partner's own settings above stand.
            If SettingForPrint.AllowSendDocumentsViaEmail Then


                txtEmailAdress.Enabled = True
            Else
                txtEmailAdress.Enabled = False
                chkSendByEmail.Checked = False
                chkSendByEmail.Enabled = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Keeps dependent controls in step with the e-mail box and the payment options; it is called
    ''' from every option and send-box change, and if no option is checked the voucher controls keep
    ''' their current state.
    ''' </summary>
    Private Sub SetTlacitka()


        If chkSendByEmail.Checked = True Then
            txtEmailAdress.Enabled = True
            PrintEmailAttachment1.Enabled = True
            txtEmailObsah.Enabled = True
            tbPhones_Customer.Enabled = True
        Else

            txtEmailAdress.Enabled = False
            PrintEmailAttachment1.Enabled = False
            txtEmailObsah.Enabled = False
            tbPhones_Customer.Enabled = False
        End If


        If optPrevodniPrikaz.Checked = True Then

            CboDocPrijmovyDoklad.Enabled = False
            ChkPoklDoklad.Enabled = False

        ElseIf optUhradaPokladna.Checked = True Then

            CboDocPrijmovyDoklad.Enabled = True
            ChkPoklDoklad.Enabled = True

        ElseIf optUhradaRozvoz.Checked = True Then

            CboDocPrijmovyDoklad.Enabled = False
            ChkPoklDoklad.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Runs the whole output for an accepted dialog and is called from FormClosing; a print that
    ''' returns False does not stop later steps, but an exception from any call is not caught here
    ''' and ends the rest.
    ''' </summary>
    Public Sub Print()

        'Zvyseni historickeho bonusoveho bodu
        If Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(Val(iIDDoklad)) = False Then
            Core.NETCore.Doklady.Vydane.Doklad.UlozitDoDokladuAktualniStavPohledavekaBonusovychBodu(Val(iIDDoklad))
        End If

        ' AndAlso skips the print entirely when it is suppressed, and only a successful print
        ' marks the document printed.
        If ChkNetiskDoklad.Checked = False AndAlso Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, Translator.LocalizedString(985) & " : ", Val(iIDDoklad), "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.VychoziChovaniTiskarny) Then
            Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(Val(iIDDoklad)) = True
        End If


        If chkNetisDokladProUcetnictvi.Checked = False Then
            ' A failed accounting copy clears the printed flag even when the main copy succeeded:
            ' main True and accounting False leaves Tisknuto False.
            If Core.Printing.Print.Print(cboDokumentProUcetnictvi.SelectedItem.DataValue, Translator.LocalizedString(985) & " : ", Val(iIDDoklad), "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, cboTiskarnaProUcetnictvi.SelectedItem.DataValue, nm_KopieProUcetnictvi.Value, "", "", Core.Enums.PrinterUseTCPServer.VychoziChovaniTiskarny) = False Then
                Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(Val(iIDDoklad)) = False
            End If
        End If


        Dim Setting As Core.Shared.Setting.Structures.PrintDocumentSetting
        If ChkStitek.Checked = True Then
            Setting = SettingForPrint.DocumentSetting(CboDocAdresniStitek.SelectedItem.DataValue)

            ' The label is printed for the document's recipient ID with the label template's saved
            ' printer, copies, quality and paper source; its result is ignored.
            Core.Printing.Print.Print(CboDocAdresniStitek.SelectedItem.DataValue, Setting.DocName, Core.NETCore.Doklady.Vydane.Doklad.IDPrijemce(iIDDoklad), "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, Setting.Printer, Setting.Copies, Setting.Quality, Setting.PaperSource, Core.Enums.PrinterUseTCPServer.NEtisknout)
        End If


        Dim PokladniIDDoklad As Integer

        If optUhradaPokladna.Checked Then
            ' Two exclusive branches: every payment type other than DobirkaPresPoistovnu creates a
            ' voucher of the kind set in the global configuration, that one creates a voucher in
            ' the Dobirka_Predana_Poistovne series.
            If Core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) <> Core.NETCore.Payments.Enums.PaymentMethods.DobirkaPresPoistovnu Then
                Setting = SettingForPrint.DocumentSetting(CboDocPrijmovyDoklad.SelectedItem.DataValue)

                ' Starts at -1 so that a configuration value matching neither case creates nothing
                ' and prints nothing.
                PokladniIDDoklad = -1


                Select Case Core.Config.[Global].Documents.Output.O.CorrectionPaymentConfimationType

                    Case Core.NETCore.Pokladna.Enums.TypPohybu.Vydaj
                        'Vytvoreni vydajoveho dokladu pokladni
                        'PD vydajovy
                        PokladniIDDoklad = Core.NETCore.Pokladna.PokladniDoklad.CreateOutcome(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, True)

                    Case Core.NETCore.Pokladna.Enums.TypPohybu.Prijem
                        'Vytvoreni prijmoveho dokladu pokladni 
                        'PD prijmovy
                        PokladniIDDoklad = Core.NETCore.Pokladna.PokladniDoklad.CreateIncome(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, False)

                End Select

                ' The voucher is printed only when it was created and ChkPoklDoklad is ticked,
                ' using the voucher template's saved settings.
                If PokladniIDDoklad <> -1 AndAlso ChkPoklDoklad.Checked Then
                    Core.Printing.Print.Print(CboDocPrijmovyDoklad.SelectedItem.DataValue, Setting.DocName & " " & Translator.LocalizedString(990) & " ", PokladniIDDoklad, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, Setting.Printer, Setting.Copies, Setting.Quality, Setting.PaperSource, Core.Enums.PrinterUseTCPServer.VychoziChovaniTiskarny)

                End If

                ' The cash dialog shows the remaining amount in foreign currency and the
                ' currency's code, both from the Castka snapshot taken when the dialog opened.
                If Core.Settings.User.UserInterface.CashDialog(Core.CurrentConnection.mdCurrent.User.ID) Then
                    Dim Dialog As New frmPokladnaOdecetHotovosti(Castka.Castka_ZbyvaUhradit_Cizi, Core.NETCore.WorldRegions.Currency.Currency(Castka.IDMenaCizi).Zkratka)

                    Dialog.ShowDialog()

                End If
            ElseIf Core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) = Core.NETCore.Payments.Enums.PaymentMethods.DobirkaPresPoistovnu Then
                Setting = SettingForPrint.DocumentSetting(CboDocPrijmovyDoklad.SelectedItem.DataValue)

                'Create Incommig cash document
                PokladniIDDoklad = Core.NETCore.Pokladna.PokladniDoklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, Core.NETCore.Pokladna.PokladniDoklad.TypRadyPD.Dobirka_Predana_Poistovne, False, 0, -1)

                If PokladniIDDoklad <> -1 AndAlso ChkPoklDoklad.Checked Then
                    Core.Printing.Print.Print(CboDocPrijmovyDoklad.SelectedItem.DataValue, Setting.DocName & " " & Translator.LocalizedString(990) & "", PokladniIDDoklad, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, Setting.Printer, Setting.Copies, Setting.Quality, Setting.PaperSource, Core.Enums.PrinterUseTCPServer.VychoziChovaniTiskarny)

                End If

            End If
        ElseIf optUhradaRozvoz.Checked Then
            'Nastaveni doklady jako urcene k rozvozu
            Core.NETCore.Doklady.Vydane.Doklad.Rozvoz(iIDDoklad) = True
            ' Delivery flags the document for delivery and assigns the driver selected in
            ' cboRidic; no voucher is created in this case.
            Core.NETCore.Doklady.Vydane.Doklad.RozvozIDRidic(iIDDoklad) = cboRidic.SelectedItem.DataValue

        End If

        ' Mail goes out only with the box ticked, a non-blank address and at least one attachment
        ' type enabled.
        If chkSendByEmail.Checked = True And Trim((txtEmailAdress.Text & "")) <> "" Then
            If PrintEmailAttachment1.SendPDF Or PrintEmailAttachment1.SendEDI Or PrintEmailAttachment1.SendItems Then
                Dim Attachment As String = ""
                Dim AttachmentEDI As String = ""
                Dim AttachmentItems As String = ""

                If PrintEmailAttachment1.SendPDF = True Then
                    Attachment = Core.Printing.Print.CreatePDF(CboDokument.SelectedItem.DataValue, Val(iIDDoklad), "", "", "", "", Core.Printing.Enums.QryType.PDF, "")
                End If

                If PrintEmailAttachment1.SendEDI = True Then

                    AttachmentEDI = IxleZa.EDI.Export.IxlezaNET.VydaneDoklady.ExportToIxlezaXML(iIDDoklad, True)
                End If

                If PrintEmailAttachment1.SendItems = True Then

                    AttachmentItems = Core.Printing.Print.CreateExportItems(iIDDoklad, Core.Printing.Print.ExportItemsType.Dodsaci_List, PrintEmailAttachment1.SendItemsFormat, True, "")
                End If


                ' The three paths are joined with semicolons whether filled or not, so a PDF-only
                ' send passes the PDF path followed by two semicolons; the send result is stored
                ' on the document as returned, true or false.
                Dim OdeslanoEmailem As Boolean = Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, Me.txtEmailAdress.Text, SettingForPrint.Subject(Me.PrintGroup), Me.txtEmailObsah.Text, Attachment & ";" & AttachmentEDI & ";" & AttachmentItems, False)
                Core.NETCore.Doklady.Vydane.Doklad.SentByEmail(Me.iIDDoklad) = OdeslanoEmailem

                ' Temporary attachment files are deleted after sending, each in its own Try, so a
                ' failed delete neither stops the others nor reaches the user.
                Try
                    If System.IO.File.Exists(Attachment) Then System.IO.File.Delete(Attachment)
                Catch
                End Try
                Try
                    If System.IO.File.Exists(AttachmentEDI) Then System.IO.File.Delete(AttachmentEDI)
                Catch
                End Try
                Try
                    If System.IO.File.Exists(AttachmentItems) Then System.IO.File.Delete(AttachmentItems)
                Catch
                End Try

            End If

        End If

        If ChkNetiskDoklad.Checked = False Or chkSendByEmail.Checked = True Then
            ' The chosen template is recorded as the last report whenever printing was requested
            ' or e-mail was ticked, even if the print itself returned False.
            Core.NETCore.Doklady.Vydane.Doklad.IDLastReport(iIDDoklad) = CboDokument.SelectedItem.DataValue
        End If

    End Sub


    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        ' Only sets the result and closes; the printing itself happens in FormClosing.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            ' Copies and printer follow the saved settings of the newly chosen template; any
            ' lookup error, as when nothing is selected, is swallowed and leaves both unchanged.
            Dim DocSetting As Core.Shared.Setting.Structures.PrintDocumentSetting = SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            nm_Kopie.Value = DocSetting.Copies
            Set_Printer(DocSetting.Printer)


        Catch
        End Try
    End Sub

    '--Nevim, jestli toto neni zbytecne
    Private Sub Set_Printer(ByVal Printer As String)

        ' Selects the first printer whose display text equals the given name; with no match the
        ' current selection is left as it is.
        For X As Integer = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items.Item(X).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = X
                Exit Sub
            End If
        Next


    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            ' The preview gets the printer's display text rather than its data value, and the
            ' window is titled Dobropis followed by the document number.
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Val(iIDDoklad), "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Nahled, "Dobropis " & Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(iIDDoklad))

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub
    Private Sub BtnSettingProUcetnictvi_Click(sender As Object, e As EventArgs) Handles BtnSettingProUcetnictvi.Click
        Core.Printing.UI.EditReportSeting(cboDokumentProUcetnictvi.SelectedItem.DataValue)
    End Sub

    Private Sub BtnNahledProUcetnictvi_Click(sender As Object, e As EventArgs) Handles BtnNahledProUcetnictvi.Click
        Try
            Core.Printing.Print.NahledTisk(cboDokumentProUcetnictvi.SelectedItem.DataValue, Val(iIDDoklad), "", "", "", "", cboTiskarnaProUcetnictvi.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Nahled, "Faktura")

        Catch ex As Exception
            ' Unlike the main preview, errors here only show Err.Description in a message box.
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")

        End Try
    End Sub

    Private Sub cboDokumentProUcetnictvi_ValueChanged(sender As Object, e As EventArgs) Handles cboDokumentProUcetnictvi.ValueChanged
        Try
            ' Only the copy count follows the template here; the accounting printer stays as the
            ' user chose it.
            Dim DocSetting As Core.Shared.Setting.Structures.PrintDocumentSetting = SettingForPrint.DocumentSetting(cboDokumentProUcetnictvi.SelectedItem.DataValue)

            nm_KopieProUcetnictvi.Value = DocSetting.Copies


        Catch
        End Try
    End Sub

    Private Sub ChkNetiskDoklad_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNetiskDoklad.CheckedChanged
        ' Suppressing the main copy locks its template, printer, copies, preview and settings
        ' controls, and Print then skips that print.
        If ChkNetiskDoklad.Checked = True Then

            CboDokument.Enabled = False
            CboTiskarna.Enabled = False
            nm_Kopie.Enabled = False
            BtnNahled.Enabled = False
            BtnSeting.Enabled = False

        Else

            CboDokument.Enabled = True
            CboTiskarna.Enabled = True
            nm_Kopie.Enabled = True
            BtnNahled.Enabled = True
            BtnSeting.Enabled = True
        End If
    End Sub
    Private Sub chkNetisDokladProUcetnictvi_CheckedChanged(sender As Object, e As EventArgs) Handles chkNetisDokladProUcetnictvi.CheckedChanged
        If chkNetisDokladProUcetnictvi.Checked = True Then

            cboDokumentProUcetnictvi.Enabled = False
            cboTiskarnaProUcetnictvi.Enabled = False
            nm_KopieProUcetnictvi.Enabled = False
            BtnNahledProUcetnictvi.Enabled = False
            BtnSettingProUcetnictvi.Enabled = False

        Else

            cboDokumentProUcetnictvi.Enabled = True
            cboTiskarnaProUcetnictvi.Enabled = True
            nm_KopieProUcetnictvi.Enabled = True
            BtnNahledProUcetnictvi.Enabled = True
            BtnSettingProUcetnictvi.Enabled = True
        End If

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkSendByEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkSendByEmail_CheckedChanged_1(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub optPrevodniPrikaz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPrevodniPrikaz.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub optUhradaPokladna_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUhradaPokladna.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub optUhradaRozvoz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUhradaRozvoz.CheckedChanged
        SetTlacitka()
    End Sub


    ''' <summary>
    ''' Print runs only for DialogResult OK, so Storno and other closes print nothing; with cash
    ''' payment and the user's confirm setting on, any answer but Yes to recording the cash payment
    ''' cancels the close and resets the result to None, keeping the dialog open.
    ''' </summary>
    Private Sub Tisk_Dobropis_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If optUhradaPokladna.Checked = True Then
                If Core.Settings.User.UserInterface.AskBeforeCashPayment(Core.CurrentConnection.mdCurrent.User.ID) Then
                    If MsgboxTranslated("Přejete si zapsat hotovostní úhradu do Vaší pokladny?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                        e.Cancel = True
                    Else
                        Print()
                    End If
                Else
                    Print()
                End If
            Else
                Print()
            End If
        End If
    End Sub

    Private Sub chkSendByEmail_CheckedChanged_2(sender As Object, e As EventArgs) Handles chkSendByEmail.CheckedChanged
        ' Re-evaluates the e-mail controls on every change of the box, including when Nacist ticks
        ' it from the partner's settings.
        SetTlacitka()
    End Sub

End Class
