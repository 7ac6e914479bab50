' Prints and sends an issued document once its print dialog is confirmed. Print works through a
' fixed sequence of optional steps: the main document and an accounting copy, an address label, a
' cash record or a delivery assignment depending on the chosen payment option, delivery notes for
' linked receipts, a consignment note with barcode and postal order, and finally an email with
' generated attachments. Each step is gated by a checkbox or option on the form. Printer and
' copies come either from the form's combos or from SettingForPrint.DocumentSetting for the report
' ID. The remaining handlers keep those controls consistent: document combos preload copies and
' printer, and checkbox handlers enable, disable or clear dependent options. GetDocInfo fills
' iIDDoprava, iIDKontakt, iIDPrijemce and iZpusobPlatby from the DOKLADY row that the
' consignment-note step and the checkbox handlers read.
Imports Core.NETCore.WorldRegions
Imports Core.Setting
Imports Core.Enums
Imports Core.NETCore
Imports Core.NakladoveListy
Imports Core.NETCore.Dopravy

Imports Core.Doklady
Imports Core.NETCore.Doklady

Partial Public Class Tisk_Faktura
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Reads only the current state of the form's controls and fields, so every option must be
    ''' settled before this runs. Steps run in order and a failure in one step does not stop later
    ''' steps.
    ''' </summary>
    Public Sub Print()


        'Vlozi do dokladu aktualni stavy pohledavek a bod. bonusu 
        If Not core.NETCore.Doklady.Vydane.Doklad.Tisknuto(Val(iIDDoklad)) Then core.NETCore.Doklady.Vydane.Doklad.UlozitDoDokladuAktualniStavPohledavekaBonusovychBodu(Val(iIDDoklad))

        'tisk dokladu
        If ChkNetiskDoklad.Checked = False Then
            ' Uses the printer and copy count chosen in the form's combos rather than the stored
            ' document setting. The blank optional arguments are left at the callee's defaults.
            If Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Faktura", Val(iIDDoklad), , , , , iUserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value) Then
                ' The flag is raised only when Print reports success; with ChkNetiskDoklad ticked
                ' it is left as it was.
                Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(iIDDoklad) = True
            End If

        End If
        'tisk dokladu pro ucetnictvi
        If chkNetisDokladProUcetnictvi.Checked = False Then
            ' Only a failure is acted on here. A failed accounting copy resets Tisknuto to False
            ' even after the main print just set it to True, while a successful copy leaves the
            ' flag unchanged.
            If Core.Printing.Print.Print(cboDokumentProUcetnictvi.SelectedItem.DataValue, "Faktura", Val(iIDDoklad), , , , , iUserName, cboTiskarnaProUcetnictvi.SelectedItem.DataValue, nm_KopieProUcetnictvi.Value) = False Then
                Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(iIDDoklad) = False
            End If
        End If

        'Tisk adresniho stitku
        Dim sPrintSetting As Core.Shared.Setting.Structures.PrintDocumentSetting
        ' The label ignores the form's printer combos and always takes printer, copies, quality
        ' and paper source from the stored setting for the chosen label report, sent via the TCP
        ' print server.
        If ChkStitek.Checked Then

            ' sPrintSetting is reused by each later step, and each step reloads it for its own
            ' report before printing.
            sPrintSetting = SettingForPrint.DocumentSetting(CboDocAdresniStitek.SelectedItem.DataValue)
            Core.Printing.Print.Print(CboDocAdresniStitek.SelectedItem.DataValue, "Faktura", iIDDoklad, , , , , iUserName, sPrintSetting.Printer, sPrintSetting.Copies, sPrintSetting.Quality, sPrintSetting.PaperSource, Core.Enums.PrinterUseTCPServer.Yes)

        End If


        ' Stays 0 when no cash record is created and is used only inside the cash-payment branch.
        Dim iIDPokladniPohyb As Integer
        If optUhradaPokladna.Checked Then

            ' For any payment type other than Trasfers, a cash record is created with the last
            ' argument True and printed conditionally. For Trasfers the Else branch creates it
            ' with False and prints it without looking at ChkPoklDoklad.
            If core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) <> Core.NETCore.Payments.Enums.PaymentMethods.Trasfers Then

                sPrintSetting = SettingForPrint.DocumentSetting(CboDocPrijmovyDoklad.SelectedItem.DataValue)

                'Vytvori zaznam do pokladny
                iIDPokladniPohyb = Core.NETCore.Pokladna.PokladniDoklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, Core.NETCore.Pokladna.PokladniDoklad.TypRadyPD.Ciselna_rada_prijmu, True)
                ' -1 from Create means no cash record was made, so nothing is printed for it. The
                ' cash-drawer dialog further down still runs.
                If iIDPokladniPohyb <> -1 Then
                    ' With the fiscal module enabled the record is printed through the
                    ' cash-document interface whether or not ChkPoklDoklad is ticked. Otherwise it
                    ' prints only when that box is ticked.
                    If (Core.NETCore.Hardware.FiscalRegister.LoadFiskalSettings.PouzivatFiskalniModul) Then
                        'fiskalni modul
                        'pri vydeji se tiskne vzdy
                        Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Print(iIDPokladniPohyb)
                    Else
                        If ChkPoklDoklad.checked = True Then
                            Core.Printing.Print.Print(CboDocPrijmovyDoklad.SelectedItem.DataValue, "Faktura", iIDPokladniPohyb, , , , , iUserName, sPrintSetting.Printer, sPrintSetting.Copies, sPrintSetting.Quality, sPrintSetting.PaperSource)
                        End If
                    End If
                End If

                'Tiskne otvirac do pokladny
                If Core.Settings.User.UserInterface.CashDialog(iIDUser) Then

                    'Pri platbe za pripadné dobírky
                    'priplatit částku

                    Dim dCastkaUhradit As Double = Nothing
                    ' The amount shown in the dialog is the remaining unpaid amount in the foreign
                    ' currency, taken from Castka.
                    dCastkaUhradit = Castka.Castka_ZbyvaUhradit_Cizi

                    ' Passes the currency abbreviation for Castka.IDMenaCizi so the dialog shows
                    ' the amount in the same currency it was computed in. The dialog is modal and
                    ' its result is not read.
                    Dim frm As New frmPokladnaOdecetHotovosti(dCastkaUhradit, WorldRegions.Currency.Currency(Castka.IDMenaCizi).Zkratka)
                    frm.ShowDialog()
                End If

            Else
                If core.NETCore.Doklady.Vydane.Doklad.IDPaymentType(iIDDoklad) = Core.NETCore.Payments.Enums.PaymentMethods.Trasfers Then
                    'tiskne se POKLADNI doklad
                    sPrintSetting = SettingForPrint.DocumentSetting(CboDocPrijmovyDoklad.SelectedItem.DataValue)
                    'Vytvori zaznam do pokladny
                    iIDPokladniPohyb = Core.NETCore.Pokladna.PokladniDoklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoklad, Core.NETCore.Pokladna.PokladniDoklad.TypRadyPD.Ciselna_rada_prijmu, False)
                    ' Same -1 rule as the branch above, but here a successful record is always
                    ' printed.
                    If iIDPokladniPohyb <> -1 Then
                        If (Core.NETCore.Hardware.FiscalRegister.LoadFiskalSettings.PouzivatFiskalniModul) Then
                            'fiskalni modul
                            Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Print(iIDPokladniPohyb)
                        Else
                            Core.Printing.Print.Print(CboDocPrijmovyDoklad.SelectedItem.DataValue, "Faktura", iIDPokladniPohyb, , , , , iUserName, sPrintSetting.Printer, sPrintSetting.Copies, sPrintSetting.Quality, sPrintSetting.PaperSource)
                        End If
                    End If


                End If
            End If

        ElseIf optUhradaRozvoz.Checked Then
            ' The delivery option creates no cash record and only marks the document for delivery.
            Core.NETCore.Doklady.Vydane.Doklad.Rozvoz(iIDDoklad) = True
            ' Stores the driver selected in cboRidic, so a driver must be selected when this
            ' option is used.
            Core.NETCore.Doklady.Vydane.Doklad.RozvozIDRidic(iIDDoklad) = cboRidic.SelectedItem.DataValue
        Else
            'nemeni se ID_pokladny(ID_uzivatele)
        End If

        'Tisk dodaciho listu, pokud ma doklad nejakou vazbu na prijemku
        If ChkDodList.Checked Then
            ' One shared setting is used for every delivery note printed in the loop below.
            sPrintSetting = SettingForPrint.DocumentSetting(CboDocDodaciList.SelectedItem.DataValue)
            Dim SQL As New SqlClient.SqlCommand
            Dim Rs As SqlClient.SqlDataReader = Nothing
            SQL.Connection = Database.Connection
            Try
                ' Grouping by ID_Prijemka yields each linked receipt once, with NULL mapped to -1.
                ' For items linked to receipts 12, 12 and NULL, the rows are 12 and -1, so receipt
                ' 12 prints once and -1 is skipped by the check below.
                SQL.CommandText = "SELECT isnull(ID_Prijemka,-1) as ID_Prijemka FROM DOKLADY_Polozky where ID_Doklad=" & iIDDoklad & " GROUP BY ID_Prijemka "
                Rs = SQL.ExecuteReader
                While Rs.Read
                    If Val(Rs("ID_Prijemka") & "") > 0 Then 'Jen kdyz je vazba na prijemku 
                        Core.Printing.Print.Print(CboDocDodaciList.SelectedItem.DataValue, "Faktura", Val(Rs("ID_Prijemka") & ""), , , , , iUserName, sPrintSetting.Printer, sPrintSetting.Copies, sPrintSetting.Quality, sPrintSetting.PaperSource)
                    End If

                End While
                ' The Finally block closes the reader and command again whether or not this line
                ' was reached.
                Rs.Close()
            Catch ex As Exception
                ' Errors are reported through the shared handler and not rethrown, so Print
                ' carries on with the consignment-note and email steps.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Finally
                Core.NETCore.Database.Close(Rs, SQL)
            End Try
        End If

        'Hlavne tisky od nas oddeleneho programu
#Region "NAKLADOVY LIST"
        If Chk_NakList.Checked Then

            ' Supplies the foreign-currency amount that is passed twice to AddNew below.
            Dim sCastka As Core.NETCore.Doklady.UniversalController.CastkaDokladu = Core.NETCore.Doklady.UniversalController.Castka(iIDDoklad)

            'Tisk Nakladoveho listy
            Dim sCisloNL As String = Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(iIDDoklad)
            ' A new consignment-note record is created every time this step runs, even if no note
            ' is printed afterwards. The document number is passed both as the note number and as
            ' a reference.
            Dim iIDNL As Integer = Core.NakladoveListy.NakladovyList.AddNew(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoprava, iIDPrijemce, 0, Val(iIDDoklad), sCastka.Castka_Cizi, sCastka.Castka_Cizi, sCisloNL, Translator.LocalizedString(991), sCisloNL, , 1, 1)
            Dim iIDTiskNakListu As Integer = Core.NETCore.Dopravy.Doprava.IDReport(iIDDoprava)
            Dim iIDTiskPoukazky As Integer = Core.NETCore.Dopravy.Doprava.IDReportPostalOrder(iIDDoprava)
            ' Prints only when the carrier has a report configured (ID above -1) and its setting
            ' does not suppress note printing.
            If iIDTiskNakListu > -1 And Core.Doprava.Setting.NeprovadetTiskNL(iIDDoprava) = False Then
                sPrintSetting = SettingForPrint.DocumentSetting(iIDTiskNakListu)
                ' The report is fed the new note ID as a string, and the print-server choice comes
                ' from the report's own setting rather than being forced.
                Core.Printing.Print.Print(iIDTiskNakListu, "Faktura: " & sCisloNL, CStr(iIDNL), , , , , iUserName, sPrintSetting.Printer, sPrintSetting.Copies, sPrintSetting.Quality, sPrintSetting.PaperSource, Core.Printing.ReportSetting.UsePrintServer(iIDTiskNakListu))
            End If

            ' The carrier is looked up from the document's stored IDDoprava here, while the dialog
            ' text uses the form field iIDDoprava.
            If Core.NETCore.Dopravy.Doprava.DotazNa_CarovyKod(Core.NETCore.Doklady.Vydane.Doklad.IDDoprava(iIDDoklad)) Then
                Dim BCR As New Core.NETCore.Hardware.GUI.BarCodeReader
                BCR.Popis = Translator.LocalizedString(992) & vbNewLine & Translator.LocalizedString(993) & " : " & Core.NETCore.Dopravy.Doprava.NazevDopravy(iIDDoprava)
                ' Preloads any barcode already stored for the note so the user can confirm or
                ' replace it.
                BCR.BarCode = NakladovyList.EANDynamic(iIDNL)
                BCR.ShowDialog()
                If BCR.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' Only an OK result overwrites the stored barcode, trimmed of surrounding
                    ' spaces; cancelling keeps the previous value.
                    NakladovyList.EANDynamic(iIDNL) = Trim(BCR.BarCode & "")
                End If
                BCR.Close()
                BCR = Nothing
            End If


            'Tisk Poukazky
            If ChkPoukazka.checked = True Then
                ' Print options come from the carrier's postal-order report ID, but the report
                ' printed is the one selected in CboPoukazka.
                sPrintSetting = SettingForPrint.DocumentSetting(iIDTiskPoukazky)
                Core.Printing.Print.Print(CboPoukazka.SelectedItem.DataValue, Translator.LocalizedString(994), CStr(iIDNL), , , , , iUserName, sPrintSetting.Printer, sPrintSetting.Copies, sPrintSetting.Quality, sPrintSetting.PaperSource, Core.Enums.PrinterUseTCPServer.Yes)
            End If


            'Tisk celé faktury spolu s posledni stranou spolecnou s poukazkou
            If ChkFakturasPoukazkou.Checked Then
                ' The page count of the combined last-page report decides the layout. A single
                ' page means the whole invoice fits on the page shared with the postal order.
                Dim st As Integer = Core.Printing.Print.GetReportTotalPageCount(IntReports._97_Faktura_Posledni_stana2, CStr(iIDDoklad), CStr(iIDNL))
                Select Case st
                    Case 1
                        sPrintSetting = SettingForPrint.DocumentSetting(IntReports._97_Faktura_Posledni_stana2)
                        ' PrintOnLocal with the document ID only; the combined report is printed
                        ' with its own stored printer and copies.
                        Core.Printing.Print.PrintOnLocal(IntReports._97_Faktura_Posledni_stana2, iIDDoklad, , , , , sPrintSetting.Printer, sPrintSetting.Copies, , Translator.LocalizedString(995))
                    Case Else
                        sPrintSetting = SettingForPrint.DocumentSetting(IntReports._98_Faktura_Prvni_stana2)
                        If sPrintSetting.MultiPrinterDocument = True Then
                            ' A multi-printer setting splits the job. With st = 3, pages 1–2 go to
                            ' OtherPagePrinter and page 3 goes to LastPagePrinter.
                            Core.Printing.Print.PrintOnLocal(IntReports._98_Faktura_Prvni_stana2, iIDDoklad, , , , , sPrintSetting.OtherPagePrinter, sPrintSetting.Copies, , Translator.LocalizedString(995), 1, st - 1)
                            Core.Printing.Print.PrintOnLocal(IntReports._98_Faktura_Prvni_stana2, iIDDoklad, , , , , sPrintSetting.LastPagePrinter, sPrintSetting.Copies, , Translator.LocalizedString(995), st, st)
                        Else
                            Core.Printing.Print.PrintOnLocal(IntReports._98_Faktura_Prvni_stana2, iIDDoklad, , , , , sPrintSetting.Printer, sPrintSetting.Copies, , Translator.LocalizedString(995))
                        End If
                End Select
            End If

        End If
#End Region

        'Zaslani mailem pokud je tak zadavano
        If chkSendByEmail.Checked = True And Not Trim(txtEmailAdress.Text & "") = "" Then


            ' The email step also requires the email checkbox and a non-blank address. It is
            ' skipped unless at least one attachment kind is selected, so an email never goes out
            ' without an attachment.
            If PrintEmailAttachment1.SendPDF Or PrintEmailAttachment1.SendEDI Or PrintEmailAttachment1.SendItems Or PrintEmailAttachment1.SendApsi Then

                ' Unselected kinds stay empty, so the joined list always has four ';'-separated
                ' slots.
                Dim sPDF As String = ""
                Dim sEdi As String = ""
                Dim sApsi As String = ""
                Dim sItems As String = ""

                If PrintEmailAttachment1.SendPDF Then
                    ' The PDF is built from the main document combo even when the printed copy was
                    ' suppressed, and is named after the document number.
                    sPDF = Core.Printing.Print.CreatePDF(CboDokument.SelectedItem.DataValue, Val(iIDDoklad), , , , , Core.Printing.Enums.QryType.qryPDF, "Faktura_" & core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(iIDDoklad))
                End If
                If PrintEmailAttachment1.SendEDI Then
                    sEdi = EDI.Export.IxlezaNET.VydaneDoklady.ExportToIxlezaXML(iIDDoklad, True)
                End If
                If PrintEmailAttachment1.SendApsi Then
                    sApsi = EDI.Export.IxlezaNET.VydaneDoklady.ExportToApsi(iIDDoklad)
                End If
                If PrintEmailAttachment1.SendItems Then
                    sItems = Core.Printing.Print.CreateExportItems(iIDDoklad, Core.Printing.Print.ExportItemsType.qryItems, PrintEmailAttachment1.SendItemsFormat, True)
                End If

                ' The send result is stored on the document as SentByEmail, so a failed send
                ' records False rather than leaving an earlier value.
                Dim b As Boolean = Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, txtEmailAdress.Text, SettingForPrint.Subject(PrintGroup), txtEmailObsah.Text, sPDF & ";" & sEdi & ";" & sItems & ";" & sApsi)
                core.NETCore.Doklady.Vydane.Doklad.SentByEmail(iIDDoklad) = b

                'smaze zdrojovy pdf doklad
                Try
                    ' Temporary attachment files are removed after sending whatever the result.
                    ' Each removal has its own Try so one locked file does not stop the others.
                    ' Empty paths for unselected kinds make File.Exists return False.
                    If IO.File.Exists(sPDF) Then IO.File.Delete(sPDF)
                Catch
                End Try
                'smaze zdrojovy edi doklad
                Try
                    If IO.File.Exists(sEdi) Then IO.File.Delete(sEdi)
                Catch
                End Try
                'smaze zdrojovy items doklad
                Try
                    If IO.File.Exists(sItems) Then IO.File.Delete(sItems)
                Catch
                End Try
                Try
                    If IO.File.Exists(sApsi) Then IO.File.Delete(sApsi)
                Catch
                End Try

            End If

        End If


        'Vlozi do dokladu id posledniho tisku
        If ChkNetiskDoklad.Checked = False Or chkSendByEmail.Checked = True Then core.NETCore.Doklady.Vydane.Doklad.IDLastReport(iIDDoklad) = CboDokument.SelectedItem.DataValue

    End Sub

    ''' <summary>
    ''' Closes with OK only when a payment mode is chosen or lblPokladnaInfo is showing. Otherwise
    ''' DialogResult None keeps the form open after the message.
    ''' </summary>
    Private Sub BtnTisk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTisk.Click

        If optUhradaRozvoz.Checked = False And optUhradaPokladna.Checked = False And optPrevodniPrikaz.Checked = False And lblPokladnaInfo.Visible = False Then
            MsgBox("Není určen způsob úhrady dokladu.", MsgBoxStyle.Information)
            Me.DialogResult = Windows.Forms.DialogResult.None
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' The "Set" editor button opens the settings editor for the report currently selected in
    ''' CboDokument.
    ''' </summary>
    Private Sub CboDokument_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        If e.Button.Key = "Set" Then
            Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
        End If
    End Sub

    ''' <summary>
    ''' Loads the stored copies and printer for the newly selected report. Any exception, such as no
    ''' selected item, is swallowed and leaves the controls as they were.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged

        Try
            Dim oSetting As Core.Shared.Setting.Structures.PrintDocumentSetting = SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
            nm_Kopie.Value = oSetting.Copies
            Set_Printer(oSetting.Printer)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Matches the printer by exact display text and selects the first hit. With no match the
    ''' current selection stays.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Try
            For i As Integer = 0 To CboTiskarna.Items.Count - 1
                If CboTiskarna.Items(i).DisplayText = Printer Then
                    CboTiskarna.SelectedIndex = i
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Email fields are enabled together with chkSendByEmail. The cash-receipt controls are enabled
    ''' only for the cash option, and with no payment option checked they are left as they were.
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

        If optPrevodniPrikaz.Checked Then
            'Prevodni prikaz
            CboDocPrijmovyDoklad.Enabled = False
            ChkPoklDoklad.Enabled = False
        Else
            If optUhradaPokladna.Checked Then
                CboDocPrijmovyDoklad.Enabled = True
                ChkPoklDoklad.Enabled = True
            Else
                If optUhradaRozvoz.Checked Then
                    CboDocPrijmovyDoklad.Enabled = False
                    ChkPoklDoklad.Enabled = False
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same matching rule as Set_Printer, applied to the accounting printer combo.
    ''' </summary>
    Private Sub Set_PrinterProUcetnictvi(ByVal Printer As String)
        Try
            For i As Integer = 0 To cboTiskarnaProUcetnictvi.Items.Count - 1
                If cboTiskarnaProUcetnictvi.Items(i).DisplayText = Printer Then
                    cboTiskarnaProUcetnictvi.SelectedIndex = i
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each field is set only when the row exists. Val over a value concatenated with "" turns NULL
    ''' columns into 0.
    ''' </summary>
    Private Sub GetDocInfo()
        Dim SQL As New Core.IxlezaSQLCommand
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try


            ' Read with nolock, so the values may reflect uncommitted changes.
            SQL.CommandText = "SELECT * FROM DOKLADY with (nolock) where ID=" & iIDDoklad
            Rs = SQL.ExecuteReader
            If Rs.Read Then
                iIDDoprava = Val(Rs("ID_Doprava") & "")
                iIDKontakt = Val(Rs("ID_Kontakt") & "")
                iIDPrijemce = Val(Rs("ID_Prijemce") & "")
                iZpusobPlatby = Val(Rs("ID_FormaUhrady") & "")
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(Rs, SQL)
        End Try
    End Sub

    ''' <summary>
    ''' Previews the selected report for the document on the printer shown in CboTiskarna; errors go
    ''' to the shared handler.
    ''' </summary>
    Private Sub BtnNahled_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnNahled.Click
        Try
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Val(iIDDoklad), , , , , CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.qryInfo, core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(iIDDoklad))
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub BtnSeting_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The postal-order report can be chosen only while a postal order is requested.
    ''' </summary>
    Private Sub ChkPoukazka_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkPoukazka.CheckedChanged
        If ChkPoukazka.checked = True Then
            CboPoukazka.Enabled = True

        Else
            CboPoukazka.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Unticking the consignment note also clears and disables both postal-order options, since
    ''' Print only handles them inside that step. Ticking presets the postal order from the
    ''' carrier's PrintPostalOrder flag.
    ''' </summary>
    Private Sub Chk_NakList_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_NakList.CheckedChanged

        If Chk_NakList.checked = False Then
            ChkPoukazka.Enabled = False
            ChkPoukazka.checked = False
            ChkFakturasPoukazkou.Enabled = False
            ChkFakturasPoukazkou.checked = False
        Else
            ChkPoukazka.Enabled = True
            ChkFakturasPoukazkou.Enabled = True

            If Core.NETCore.Dopravy.Doprava.PrintPostalOrder(iIDDoprava) Then
                ChkPoukazka.checked = True
            Else
                ChkPoukazka.checked = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' The combined invoice-with-postal-order print replaces the separate postal order and the main
    ''' document print, so ticking sets ChkNetiskDoklad and clears ChkPoukazka, which disables
    ''' CboPoukazka through its handler. Unticking restores the main print and resets both copy
    ''' counts to 1.
    ''' </summary>
    Private Sub ChkFakturasPoukazkou_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkFakturasPoukazkou.CheckedChanged

        If ChkFakturasPoukazkou.checked = True Then
            ChkPoukazka.checked = False
            ChkNetiskDoklad.checked = True
            chkNetisDokladProUcetnictvi.checked = False
            nm_KopieProUcetnictvi.Value = 1
        Else
            ChkNetiskDoklad.checked = False
            chkNetisDokladProUcetnictvi.checked = False
            nm_KopieProUcetnictvi.Value = 1
            nm_Kopie.Value = 1
        End If

    End Sub

    Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The "Set" editor button opens the settings editor for the accounting report selection.
    ''' </summary>
    Private Sub cboDokumentProUcetnictvi_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDokumentProUcetnictvi.EditorButtonClick
        If e.Button.Key = "Set" Then
            Core.Printing.UI.EditReportSeting(cboDokumentProUcetnictvi.SelectedItem.DataValue)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors CboDokument_ValueChanged for the accounting copy's copies and printer, with errors
    ''' likewise ignored.
    ''' </summary>
    Private Sub cboDokumentProUcetnictvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDokumentProUcetnictvi.ValueChanged

        Try
            Dim oSetting As Core.Shared.Setting.Structures.PrintDocumentSetting = SettingForPrint.DocumentSetting(cboDokumentProUcetnictvi.SelectedItem.DataValue)
            nm_KopieProUcetnictvi.Value = oSetting.Copies
            Set_PrinterProUcetnictvi(oSetting.Printer)
        Catch
        End Try
    End Sub
    Private Sub BtnSetingProUcetnictvi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub


End Class
