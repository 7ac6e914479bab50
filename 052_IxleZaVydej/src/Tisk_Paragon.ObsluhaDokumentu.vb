' Handles the receipt print dialog: it checks the chosen payment method, records it on the issued
' document, prints the receipt on a normal printer or writes it to a fiscal register, then prints
' the accounting copy and delivery note and can send the document by e-mail. BtnTisk_Click
' validates the options, stores the payment type on the document and in i_FormaUhrady, then calls
' Print. Print branches on chkPrintViaFM and calls Uhradit to create the cash document. The
' ValueChanged and Set_Printer handlers fill each combo's copy count and printer from the stored
' settings for the selected report.
Imports Core
Imports Core.Setting
Imports Core.Shared.Setting.Structures

Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls

Partial Public Class Tisk_Paragon
    Inherits Ixleza.Controls.IForm

#Region " Parameters - Variables "

#End Region

#Region " Controls "
#End Region


    ''' <summary>
    ''' Enables the e-mail controls only while chkSendByEmail is checked, the driver combo only for
    ''' optUhradaRozvoz, and the four delivery-note controls only while ChkDodList is checked.
    ''' </summary>
    Private Sub SetTlacitka()
        If chkSendByEmail.Checked Then

            txtEmailAdress.Enabled = True
            PrintEmailAttachment1.Enabled = True

        Else
            txtEmailAdress.Enabled = False
            PrintEmailAttachment1.Enabled = False
        End If
        If optUhradaRozvoz.Checked = True Then
            cboRidic.Enabled = True

        Else

            cboRidic.Enabled = False

        End If
        'Dodací list
        If ChkDodList.Checked = True Then
            cboTiskarnaDodaciListy.Enabled = True
            CboDocDodaciList.Enabled = True
            nm_kopieDodaciListy.Enabled = True
            BtnNahledDodaciList.Enabled = True

        Else
            cboTiskarnaDodaciListy.Enabled = False
            CboDocDodaciList.Enabled = False
            nm_kopieDodaciListy.Enabled = False
            BtnNahledDodaciList.Enabled = False
        End If
    End Sub
#Region " Obsluha dokumentu "

    ''' <summary>
    ''' Runs all output steps for iIDDoklad in a fixed order: payment state, then receipt or fiscal
    ''' record, accounting copy, delivery note, e-mail, and finally IDLastReport. An Exit Sub in the
    ''' first section skips every later step.
    ''' </summary>
    Public Sub Print()
        Dim NowDate As Date
        Dim FMDate As Date
        Dim FMDateWithoutTime As Date

        ' The amount and payment state are read once here, before anything prints. The delivery
        ' branches below test this snapshot, not a fresh read.
        Dim cZaokrouhleniCastky As Core.NETCore.Doklady.UniversalController.CastkaDokladu
        cZaokrouhleniCastky = Core.NETCore.Doklady.UniversalController.Castka(iIDDoklad)

        ' Runs UlozitDoDokladuAktualniStavPohledavekaBonusovychBodu only while Tisknuto is still
        ' False. It therefore runs before the first successful print marks the document, and later
        ' reprints do not call it again.
        If Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(Val(iIDDoklad)) = False Then
            Core.NETCore.Doklady.Vydane.Doklad.UlozitDoDokladuAktualniStavPohledavekaBonusovychBodu(Val(iIDDoklad))
        End If


        If chkPrintViaFM.Checked = False Then
            ' A storno whose original document was written to a fiscal register must not go
            ' through the ordinary printer. The message names that register, and the method
            ' returns before anything is printed or paid.
            If IsStornoDoklad And PuvodniDoklad_WritedInFiskal Then
                UI.MsgboxTranslated(Translator.LocalizedString(815) & PuvodniDoklad_FiskalName & ")", MsgBoxStyle.OkOnly)
                Exit Sub
            End If

            'Tisk dokumentu 
            If chkDontPrintDokument.Checked = False Then
                ' Tisknuto is set True only when Print returns True. A failed or skipped print
                ' leaves the flag as it was.
                If Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Tisk paragonu", iIDDoklad, , , , , Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value) Then Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(iIDDoklad) = True
            End If
            ' Cash always records the payment. Card records it only when SavePaymentViaCard is on.
            ' Any other case is treated as delivery.
            If optUhradaPokladna.Checked Then
                Uhradit()
            ElseIf OptKarta.Checked Then
                If Core.Config.Global.Documents.Output.O.SavePaymentViaCard Then
                    Uhradit()
                End If

            Else

                ' A document already marked Uhrazen is not flagged for delivery, so the driver is
                ' not overwritten.
                If cZaokrouhleniCastky.Uhrada <> Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazen Then
                    Core.NETCore.Doklady.Vydane.Doklad.Rozvoz(iIDDoklad) = True
                    Core.NETCore.Doklady.Vydane.Doklad.RozvozIDRidic(iIDDoklad) = cboRidic.SelectedItem.DataValue

                End If
            End If


        Else
            ' This test repeats the outer Else condition and is always True here. In the fiscal
            ' path the payment is recorded before the register is written, and only when
            ' FI.SavePayment allows it.
            If chkPrintViaFM.Checked Then
                If optUhradaPokladna.Checked Then
                    If FI.SavePayment Then
                        Uhradit()
                    End If
                ElseIf OptKarta.Checked Then
                    If FI.SavePayment Then
                        If Core.Config.Global.Documents.Output.O.SavePaymentViaCard Then
                            Uhradit()
                        End If
                    End If
                Else
                    If cZaokrouhleniCastky.Uhrada <> Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazen Then
                        Core.NETCore.Doklady.Vydane.Doklad.Rozvoz(iIDDoklad) = True
                        Core.NETCore.Doklady.Vydane.Doklad.RozvozIDRidic(iIDDoklad) = cboRidic.SelectedItem.DataValue

                    End If
                End If
                ' Each register type has its own routine. For every type, a paragon already
                ' written (ParagonWritedInFiskal) only gets a copy printed. Otherwise a normal or
                ' storno paragon is written.
                Select Case FI.FiskalType
                    Case Core.NETCore.Hardware.FiscalRegister.FiskalType.FM520
                        Select Case ParagonWritedInFiskal
                            Case False
                                ' A shift date whose year is 1900 stops the method with message
                                ' 816. Any payment recorded just above is not rolled back by this
                                ' exit.
                                If Core.NETCore.Hardware.FM520Control.AktualniSmena(Core.NETCore.Hardware.FiscalRegister.GetComputerInfo.ComputerName).Year = 1900 Then
                                    UI.MsgboxTranslated(Translator.LocalizedString(816), MsgBoxStyle.OkOnly)
                                    Exit Sub
                                End If
                                FMDate = Core.NETCore.Hardware.FM520Control.AktualniSmena(Core.NETCore.Hardware.FiscalRegister.GetComputerInfo.ComputerName)
                                ' Only the date parts are compared. For example, a shift stamped
                                ' yesterday at 23:00 against today gives Compare <> 0, and the
                                ' user must confirm before writing.
                                FMDateWithoutTime = New Date(FMDate.Year, FMDate.Month, FMDate.Day)
                                NowDate = New Date(Now.Year, Now.Month, Now.Day)


                                If Date.Compare(FMDateWithoutTime, NowDate) <> 0 Then
                                    If UI.MsgboxTranslated(Translator.LocalizedString(817), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                                        Exit Sub
                                    End If

                                    ' Both sides of the date check run the same storno logic. A
                                    ' storno needs the original written to a fiscal register and
                                    ' needs this computer's name to equal
                                    ' PuvodniDoklad_FiskalName.
                                    Select Case IsStornoDoklad
                                        Case False


                                            'Tisk na FM 520
                                            Core.Printing.Print.PrintParagonOnFiskal_FM520(iIDDoklad, True, chkFillRecHeader.Checked, chkPrintName2.Checked)

                                        Case True
                                            If PuvodniDoklad_WritedInFiskal = False Then
                                                UI.MsgboxTranslated(Translator.LocalizedString(818), MsgBoxStyle.OkOnly)
                                                Exit Sub
                                            End If
                                            If Core.NETCore.Hardware.FiscalRegister.GetComputerInfo.ComputerName = PuvodniDoklad_FiskalName Then
                                                Core.Printing.Print.PrintParagonStornoOnFiskal_FM520(iIDDoklad, True, chkFillRecHeader.Checked, True, chkPrintName2.Checked)
                                            Else
                                                UI.MsgboxTranslated(Translator.LocalizedString(819) + PuvodniDoklad_FiskalName & " !", MsgBoxStyle.Critical)
                                                Exit Sub

                                            End If


                                    End Select
                                Else
                                    Select Case IsStornoDoklad
                                        Case False
                                            'Tisk na FM 520
                                            Core.Printing.Print.PrintParagonOnFiskal_FM520(iIDDoklad, True, chkFillRecHeader.Checked, chkPrintName2.Checked)

                                        Case True
                                            If PuvodniDoklad_WritedInFiskal = False Then
                                                UI.MsgboxTranslated(Translator.LocalizedString(820), MsgBoxStyle.OkOnly)
                                                Exit Sub
                                            End If
                                            If Core.NETCore.Hardware.FiscalRegister.GetComputerInfo.ComputerName = PuvodniDoklad_FiskalName Then
                                                Core.Printing.Print.PrintParagonStornoOnFiskal_FM520(iIDDoklad, True, chkFillRecHeader.Checked, True, chkPrintName2.Checked)
                                            Else
                                                UI.MsgboxTranslated(Translator.LocalizedString(821) + PuvodniDoklad_FiskalName & " !", MsgBoxStyle.Critical)
                                                Exit Sub

                                            End If
                                    End Select
                                End If

                            ' The paragon is already in the FM520, so only a copy is printed. The
                            ' shift-date check is skipped here.
                            Case True
                                'Tisk na FM 520
                                Core.Printing.Print.PrintParagonKopieOnFiskal_FM520(iIDDoklad, True, chkFillRecHeader.Checked, chkPrintName2.Checked)

                        End Select
                    Case Core.NETCore.Hardware.FiscalRegister.FiskalType.FT4000
                        Select Case ParagonWritedInFiskal
                            Case False
                                ' i_FormaUhrady comes from BtnTisk_Click. If it maps to
                                ' Nezjistitelna in the FT4000 settings, nothing is written to the
                                ' register.
                                If Core.NETCore.Hardware.FT4000Control.GetFormaPlatby(i_FormaUhrady) = Core.NETCore.Hardware.FiscalRegister.FormaPlatby.Nezjistitelna Then
                                    UI.MsgboxTranslated("K vybrané formě úhrady nemáte definován typ úhrady v nastavení fiskálního modulu FT 4000", MsgBoxStyle.OkOnly)
                                    Exit Sub

                                End If

                                ' Unlike FM520, the FT4000, BOWA and PosNet storno branches do not
                                ' check the original document's register or computer name.
                                Select Case IsStornoDoklad
                                    Case False
                                        Core.Printing.Print.PrintParagonOnFiskal_FT4000(iIDDoklad, True, chkFillRecHeader.Checked, chkPrintName2.Checked)
                                    Case True
                                        Core.Printing.Print.PrintParagonStornoOnFiskal_FT4000(iIDDoklad, True, chkFillRecHeader.Checked, chkPrintName2.Checked)


                                End Select

                            Case True
                                Core.Printing.Print.PrintKopieOnFiskal_FT4000(iIDDoklad, Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu.KopieParagonu)

                        End Select


                    Case Core.NETCore.Hardware.FiscalRegister.FiskalType.BOWA
                        Select Case ParagonWritedInFiskal
                            Case False
                                Select Case IsStornoDoklad
                                    Case False
                                        Core.Printing.Print.PrintParagonOnFiskal_BOWA(iIDDoklad, True, chkFillRecHeader.Checked, chkPrintName2.Checked)
                                    Case True
                                        Core.Printing.Print.PrintParagonStornoOnFiskal_BOWA(iIDDoklad, True, chkFillRecHeader.Checked, chkPrintName2.Checked)
                                End Select

                            Case True
                                Core.Printing.Print.PrintKopieOnFiskal_BOWA(iIDDoklad, Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu.KopieParagonu)
                        End Select
                    Case Core.NETCore.Hardware.FiscalRegister.FiskalType.PosNet

                        Select Case ParagonWritedInFiskal
                            Case True
                                Core.Printing.Print.PrintKopieOnFiskal_PosNet(iIDDoklad, Core.NETCore.Hardware.FiscalRegister.TypDatovehoStreamu.KopieParagonu)

                            Case False
                                Select Case IsStornoDoklad
                                    Case False
                                        'Zápis paragonu na fiskální pokladnu. Bez doplňkových a obchodnich textů
                                        Core.Printing.Print.PrintParagonOnFiskal_PosNet(iIDDoklad, True, chkFillRecHeader.Checked, chkPrintName2.Checked)
                                    Case True
                                        Core.Printing.Print.PrintParagonStornoOnFiskal_PosNet(iIDDoklad, True, chkFillRecHeader.Checked, chkPrintName2.Checked)

                                End Select
                        End Select

                End Select

            End If


        End If

        ' This only ever sets PrintedAsInvoice to True. Unchecking the box does not clear a flag
        ' that is already set.
        If chkPrintSimpleInvoiceAsInvoice.Checked = True Then Core.NETCore.Doklady.Vydane.Doklad.PrintedAsInvoice(iIDDoklad) = True

        If chkDontPrintDocumentProUcetnictvi.Checked = False Then

            ' A failed accounting print resets Tisknuto to False, even when the receipt print
            ' above set it True.
            If Printing.Print.Print(cboDokumentProUcetnictvi.SelectedItem.DataValue, Translator.LocalizedString(1001) + " " + i_DokladOdberatel, iIDDoklad, , , , , Core.CurrentConnection.mdCurrent.User.UserName, cboTiskarnaProUcetnictvi.SelectedItem.DataValue, mn_kopieProUcetnictvi.Value) = False Then Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(iIDDoklad) = False
        End If
        If ChkDodList.Checked Then
            Dim cDocumentSetting As PrintDocumentSetting
            ' The delivery note also passes Quality and PaperSource from the stored document
            ' setting. An exception is handled by HandleErr, so the e-mail step and IDLastReport
            ' still run.
            cDocumentSetting = SettingForPrint.DocumentSetting(CboDocDodaciList.SelectedItem.DataValue)
            Try
                Core.Printing.Print.Print(CboDocDodaciList.SelectedItem.DataValue,
                                      "Dod. list k daň.dokladun", iIDDoklad, , , , , Core.CurrentConnection.mdCurrent.User.UserName, cboTiskarnaDodaciListy.SelectedItem.DataValue, nm_kopieDodaciListy.Value, cDocumentSetting.Quality,
                                      cDocumentSetting.PaperSource)
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If

#Region " Email doklady "
        'EMAIL
        If chkSendByEmail.Checked And Trim(txtEmailAdress.Text + "") <> "" Then
            Dim Odpoved As Boolean
            'Email doklady
            If (PrintEmailAttachment1.SendPDF = True Or PrintEmailAttachment1.SendEDI = True Or PrintEmailAttachment1.SendItems = True Or PrintEmailAttachment1.SendApsi = True) Then
                ' All four attachments are produced only if at least one Send option is on.
                ' Otherwise nothing is sent, even with an address filled in.
                Dim PdfName, EdiDocName, ApsiDocName, ItemsDoc As String
                ' Unused attachments stay empty strings. With only a PDF the list passed to
                ' sendmail is "name.pdf;;;", and File.Exists on an empty name is False, so the
                ' deletes below skip it.
                PdfName = ""
                EdiDocName = ""
                ApsiDocName = ""
                ItemsDoc = ""

                If PrintEmailAttachment1.SendPDF = True Then


                    ' The PDF uses the same report as the main receipt, CboDokument, whether or
                    ' not that report was printed.
                    PdfName = Printing.Print.CreatePDF(CboDokument.SelectedItem.DataValue, Val(iIDDoklad), Type:=Core.Printing.Enums.QryType.DataSet, DocName:=Me.i_DokladOdberatel)
                End If
                If PrintEmailAttachment1.SendEDI = True Then
                    EdiDocName = IxleZa.EDI.Export.IxlezaNET.VydaneDoklady.ExportToIxlezaXML(iIDDoklad, True)
                End If
                If PrintEmailAttachment1.SendApsi Then
                    ApsiDocName = IxleZa.EDI.Export.IxlezaNET.VydaneDoklady.ExportToApsi(iIDDoklad)
                End If
                If PrintEmailAttachment1.SendItems = True Then
                    ItemsDoc = Core.Printing.Print.CreateExportItems(iIDDoklad, Printing.Print.ExportItemsType.vydane, PrintEmailAttachment1.SendItemsFormat, True, "")
                End If

                ' Attachments travel as one semicolon-separated list in the fixed order PDF, EDI,
                ' items, Apsi. The subject and body come from the settings of PrintGroup.
                Odpoved = Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, txtEmailAdress.Text, Core.Setting.SettingForPrint.Subject(PrintGroup), Core.Setting.SettingForPrint.EmailBody(PrintGroup), PdfName & ";" & EdiDocName & ";" & ItemsDoc & ";" & ApsiDocName)
                ' The sendmail result is stored on the document, so a failed send leaves
                ' SentByEmail False.
                NETCore.Doklady.Vydane.Doklad.SentByEmail(iIDDoklad) = Odpoved
                ' Each temporary file is deleted in its own Try, so a locked file does not stop
                ' the others from being removed.
                Try
                    If System.IO.File.Exists(PdfName) = True Then System.IO.File.Delete(PdfName)
                Catch
                End Try

                Try
                    If System.IO.File.Exists(EdiDocName) Then System.IO.File.Delete(EdiDocName)
                Catch
                End Try
                Try
                    If System.IO.File.Exists(ItemsDoc) Then System.IO.File.Delete(ItemsDoc)
                Catch
                End Try
                Try
                    If System.IO.File.Exists(ApsiDocName) Then System.IO.File.Delete(ApsiDocName)
                Catch
                End Try

            End If
        End If
#End Region

        ' The report is remembered when printing was requested or e-mail was ticked, even if no
        ' address was given and no mail was sent.
        If (chkDontPrintDokument.Checked = False) Or chkSendByEmail.Checked = True Then
            NETCore.Doklady.Vydane.Doklad.IDLastReport(iIDDoklad) = CboDokument.SelectedItem.DataValue
        End If
    End Sub

    ''' <summary>
    ''' Creates a cash document for iIDDoklad unless the freshly read state is already Uhrazen.
    ''' Calling it twice therefore does not pay twice.
    ''' </summary>
    Private Sub Uhradit()
        Dim cZaokrouhleniCastky As Core.NETCore.Doklady.UniversalController.CastkaDokladu
        cZaokrouhleniCastky = Core.NETCore.Doklady.UniversalController.Castka(iIDDoklad)

        If cZaokrouhleniCastky.Uhrada <> Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazen Then

            'Budu řsit co když uživatel nemá pokladnu.
            If Core.NETCore.Users.User.MaPokladnu = False Then
                UI.MsgboxTranslated("Nemáte pokladnu. Nelze zapsat úhradu do pokladny.", MsgBoxStyle.Information)
                Exit Sub

            End If
            ' Cash or an undefined payment type passes True to PokladniDoklad.Create, and any
            ' other type passes False. Both use the PD series.
            Dim cTypyUhrad = Core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad)

            If cTypyUhrad = Core.NETCore.Payments.Enums.PaymentMethods.Hotove Or cTypyUhrad = Core.NETCore.Payments.Enums.PaymentMethods.NotDefined Then
                Core.NETCore.Pokladna.PokladniDoklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, Core.NETCore.Pokladna.PokladniDoklad.TypRadyPD.PD, True)

            Else
                Core.NETCore.Pokladna.PokladniDoklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, Core.NETCore.Pokladna.PokladniDoklad.TypRadyPD.PD, False)

            End If
            ' The cash dialog opens only if the user's setting enables it. It shows the
            ' foreign-currency amount with that currency's abbreviation.
            If Core.Settings.User.UserInterface.CashDialog(Core.CurrentConnection.mdCurrent.User.ID) Then

                Dim frmPokladnaOdecetHotovostiInstance As New frmPokladnaOdecetHotovosti(cZaokrouhleniCastky.Castka_Cizi, Core.NETCore.WorldRegions.Currency.Currency(cZaokrouhleniCastky.IDMenaCizi).Zkratka)
                frmPokladnaOdecetHotovostiInstance.ShowDialog()

            End If
        End If
    End Sub


    Private Sub SaveUhrady()

    End Sub

#End Region

#Region " Obsluha rychloformuláře "

    ''' <summary>
    ''' Validates the dialog, stores the payment method, runs Print, then closes with OK.
    ''' </summary>
    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        ' Printing is refused only when no payment option is checked and lblPokladnaInfo is
        ' hidden. Setting DialogResult to None keeps the modal form open.
        If optUhradaRozvoz.Checked = False And optUhradaPokladna.Checked = False And OptKarta.Checked = False And lblPokladnaInfo.Visible = False And lblPokladnaInfo.Visible = False Then

            UI.MsgboxTranslated("Není určen způsob úhrady dokladu.", MsgBoxStyle.Information)
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub

        End If
        ' Delivery needs a driver, because Print writes cboRidic.SelectedItem.DataValue into
        ' RozvozIDRidic.
        If optUhradaRozvoz.Checked And cboRidic.SelectedItem Is Nothing Then
            UI.MsgboxTranslated("Není vybrán řidič.", MsgBoxStyle.Information)
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If


        ' i_FormaUhrady must be set before Print, because the FT4000 branch maps it to a register
        ' payment form. Delivery leaves the stored payment type unchanged.
        If OptKarta.Checked Then
            Core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) = Core.NETCore.Payments.Enums.PaymentMethods.Karta
            i_FormaUhrady = Core.NETCore.Payments.Enums.PaymentMethods.Karta


        ElseIf optUhradaPokladna.Checked Then
            Core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) = Core.NETCore.Payments.Enums.PaymentMethods.Hotove
            i_FormaUhrady = Core.NETCore.Payments.Enums.PaymentMethods.Hotove
        End If

        ' The form closes after Print returns, even when Print left early after a message.
        Print()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub


    ''' <summary>
    ''' The "set" editor button opens the settings of the selected report. The value -1 is skipped.
    ''' </summary>
    Private Sub CboDokument_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        If e.Button.Key.Equals("set") Then 'Správné provedení tiskového dokumentu
            If CboDokument.SelectedItem.DataValue <> -1 Then
                Printing.UI.EditReportSeting(Me.CboDokument.SelectedItem.DataValue)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads copies, printer and the invoice flag from the selected report's settings. Any
    ''' exception, such as having no selection, is swallowed and leaves the controls as they were.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try
            Dim ReporSeting As PrintDocumentSetting
            ReporSeting = SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            nm_Kopie.Value = ReporSeting.Copies : Set_Printer(ReporSeting.Printer)
            chkPrintSimpleInvoiceAsInvoice.Checked = ReporSeting.PrintSimpleInvoiceAsInvoice
            ' A document already printed as an invoice keeps the box checked, whatever the report
            ' setting says.
            If Core.NETCore.Doklady.Vydane.Doklad.PrintedAsInvoice(iIDDoklad) = True Then chkPrintSimpleInvoiceAsInvoice.Checked = True

        Catch
        Finally

        End Try
    End Sub
    Private Sub CboDocDodaciList_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDocDodaciList.EditorButtonClick
        If e.Button.Key.Equals("set") Then 'Správné provedení tiskového dokumentu
            If CboDocDodaciList.SelectedItem.DataValue <> -1 Then
                Printing.UI.EditReportSeting(Me.CboDocDodaciList.SelectedItem.DataValue)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies and printer for the delivery note come from the selected report's setting. Errors are
    ''' ignored in the same way.
    ''' </summary>
    Private Sub CboDocDodaciList_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDocDodaciList.ValueChanged
        Try
            Dim ReporSeting As PrintDocumentSetting
            ReporSeting = Core.Setting.SettingForPrint.DocumentSetting(CboDocDodaciList.SelectedItem.DataValue)
            nm_kopieDodaciListy.Value = ReporSeting.Copies
            Set_PrinterDodacíList(ReporSeting.Printer)
        Catch
        Finally
        End Try
    End Sub

    Private Sub cboDokumentProUcetnictvi_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDokumentProUcetnictvi.EditorButtonClick
        If e.Button.Key.Equals("set") Then 'Správné provedení tiskového dokumentu
            If cboDokumentProUcetnictvi.SelectedItem.DataValue <> -1 Then
                Printing.UI.EditReportSeting(Me.cboDokumentProUcetnictvi.SelectedItem.DataValue)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies and printer for the accounting copy come from the selected report's setting. Errors
    ''' are ignored in the same way.
    ''' </summary>
    Private Sub cboDokumentProUcetnictvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDokumentProUcetnictvi.ValueChanged
        Try
            Dim ReporSeting As PrintDocumentSetting
            ReporSeting = Core.Setting.SettingForPrint.DocumentSetting(cboDokumentProUcetnictvi.SelectedItem.DataValue)
            mn_kopieProUcetnictvi.Value = ReporSeting.Copies
            Set_PrinterProUcetnictvi(ReporSeting.Printer)
        Catch
        Finally
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Selects the first printer whose display text equals the stored name exactly. With no match,
    ''' the current selection stays.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        For I As Integer = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items(I).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = I
                Exit Sub
            End If
        Next
    End Sub
    Private Sub Set_PrinterDodacíList(ByVal Printer As String)
        For I As Integer = 0 To cboTiskarnaDodaciListy.Items.Count - 1
            If cboTiskarnaDodaciListy.Items(I).DisplayText = Printer Then
                cboTiskarnaDodaciListy.SelectedIndex = I
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Set_PrinterProUcetnictvi(ByVal Printer As String)
        For I As Integer = 0 To cboTiskarnaProUcetnictvi.Items.Count - 1
            If cboTiskarnaProUcetnictvi.Items(I).DisplayText = Printer Then
                cboTiskarnaProUcetnictvi.SelectedIndex = I
                Exit Sub
            End If
        Next
    End Sub

End Class
