' A dialog that prints, e-mails and records one issued warehouse document, keyed by the document
' ID given to the constructor. The constructor runs Nacist, which reads the customer, recipient,
' transport and payment IDs into fields. Nacist then fills the report and printer lists and sets
' up e-mail recipients and attachment kinds. Print runs only from FormClosing when the dialog
' closes with OK. It relies on those fields, so it needs Nacist to have run first.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Doklady
Imports Core.NETCore.Partneri
Imports Core.NETCore.Dopravy
Imports Core.NETCore.PlneniDodavky
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Documents
Imports Core.Setting
Imports Core.NETCore.Doklady.Vydane.Hlavicky
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.BankPayments
Imports Core.NETCore.Salesman
Imports Core.Printing.UI
Imports Core.NETCore.UI.ErrorHandler

Public Class Tisk_Vydejka
    Inherits IForm
    ''' <summary>
    ''' Selects the report list that Nacist offers and the e-mail subject and body that Print uses;
    ''' the constructor sets it to 10 again.
    ''' </summary>
    Public PrintGroup As Integer = 10
    ''' <summary>
    ''' Each ID field holds -1 until Nacist fills it from the database.
    ''' </summary>
    Dim iIDDoklad As Integer = -1
    Dim iIDOdberatel As Integer = -1
    Dim iIDPrijemce As Integer = -1
    Dim iIDDopravniSluzba As Integer = -1
    Dim iIDDoprava As Integer = -1
    Dim iIDFormaUhrady As Integer = -1
    ''' <summary>
    ''' Print passes this amount as two separate arguments when it creates the packing-list record.
    ''' </summary>
    Dim iCastkaCizi As Double = 0.0R


    Public Sub New(ByVal IDDoklad As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PrintGroup = 10

        ' Must be stored before Nacist, since every lookup there is keyed on it.
        iIDDoklad = IDDoklad
        Nacist()

    End Sub


    Private Sub Nacist()
        Try
            Dim colKontakty As SortedList(Of String, PartnerContactInfo)
            ' These lookups are keyed on the document only.
            iIDOdberatel = Warehouse.Vydejka.IDOdberatel(iIDDoklad)

            iIDPrijemce = Warehouse.Vydejka.IDPrijemce(iIDDoklad)
            iIDDopravniSluzba = Warehouse.Vydejka.IDDoprava(iIDDoklad)
            iIDFormaUhrady = Warehouse.Vydejka.IDFormaUhrady(iIDDoklad)
            ' Derived from both the transport service and the payment method, so the two lookups
            ' above must run first.
            iIDDoprava = Doprava.DopravakDopravniSluzbe(iIDDopravniSluzba, iIDFormaUhrady)

            ' This only sets a default; the user can change it before Print reads it.
            Chk_NakList.Checked = Doprava.PackingListGenerate(iIDDopravniSluzba)
            iCastkaCizi = Warehouse.Vydejka.CastkaCizi(iIDDoklad)
            Application.DoEvents()

            ' Domestic and foreign documents start from different base reports; both pass the
            ' recipient's default report for the delivery-note group.
            Select Case Warehouse.Vydejka.JeZahranicni(iIDDoklad)
                Case False
                    GetList_AvailableDocs2(PrintGroup, CboDokument, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.VydejkaDodaciList), Partner.DefaultPrintReportForGroup(iIDPrijemce, Partner.DefaultReportGroup.DodacíListyVýdejky))
                Case True
                    GetList_AvailableDocs2(PrintGroup, CboDokument, Documents.Settings.Printing.IDBaseReport(VychoziTiskopisy.VydejkaAN), Partner.DefaultPrintReportForGroup(iIDPrijemce, Partner.DefaultReportGroup.DodacíListyVýdejky))
            End Select



            ' If no report is selected or its settings lookup throws, the catch fills the printer
            ' list again with an empty printer name.
            Try
                GetList_Printers(CboTiskarna, SettingForPrint.DocumentSetting(Me.CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.Default)
                Application.DoEvents()

            Catch
                GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.Default)
                Application.DoEvents()

            End Try

            Dim objPartnerEmailReportSetting As Email.EmailingSettings
            objPartnerEmailReportSetting = Email.GetPartnerEmailingSettings(iIDPrijemce)


            ' The recipient's own delivery-note e-mail settings win when any of the four send
            ' flags is on. They then supply the addresses and attachment kinds.
            If objPartnerEmailReportSetting.DodaciListy.SendPDF Or objPartnerEmailReportSetting.DodaciListy.SendApsi Or objPartnerEmailReportSetting.DodaciListy.SendIxlezaXML Or _
                objPartnerEmailReportSetting.DodaciListy.SendItems Then

                Me.txtEmailAdress.Text = objPartnerEmailReportSetting.DodaciListy.EmailRecipients
                Me.txtEmailAdress.Enabled = True
                ' Sending is pre-ticked only for a non-blank address; for example, "  " trims to
                ' length 0 and leaves it unticked.
                If Trim(Me.txtEmailAdress.Text).Length > 0 Then
                    chkSendByEmail.Checked = True
                End If
                PrintEmailAttachment1.SendPDF = objPartnerEmailReportSetting.DodaciListy.SendPDF
                PrintEmailAttachment1.SendEDI = objPartnerEmailReportSetting.DodaciListy.SendIxlezaXML
                PrintEmailAttachment1.SendApsi = objPartnerEmailReportSetting.DodaciListy.SendApsi
                PrintEmailAttachment1.SendItems = objPartnerEmailReportSetting.DodaciListy.SendItems
                PrintEmailAttachment1.SendItemsFormat = objPartnerEmailReportSetting.DodaciListy.ItemsExportType

            Else
                ' Addresses here come from the customer, not the recipient. Each is followed by
                ' ";", so two contacts give "a@x;b@y;". With no customer ID above 0, the text is
                ' left as it was.
                If iIDOdberatel > 0 Then
                    txtEmailAdress.Text = ""
                    colKontakty = Email.GetPartnerOthersEmails(iIDOdberatel)

                    For Each objPartnerContakt As PartnerContactInfo In colKontakty.Values
                        Me.txtEmailAdress.Text &= objPartnerContakt.Content & ";"
                    Next
                    colKontakty = Email.GetPartnerEshopEmails(iIDOdberatel)
                    For Each objPartnerContakt As PartnerContactInfo In colKontakty.Values
                        Me.txtEmailAdress.Text &= objPartnerContakt.Content & ";"
                    Next

                End If


                ' For these default addresses, with e-mailing not allowed the send checkbox is
                ' unticked and locked, so Print sends nothing. A partner's own settings stand.
                If SettingForPrint.AllowSendDocumentsViaEmail Then
                    txtEmailAdress.Enabled = True
                Else
                    txtEmailAdress.Enabled = False
                    chkSendByEmail.Checked = False
                    chkSendByEmail.Enabled = False
                End If
                ' Without partner settings, only a PDF attachment is produced.
                PrintEmailAttachment1.SendPDF = True
                PrintEmailAttachment1.SendEDI = False
                PrintEmailAttachment1.SendApsi = False
                PrintEmailAttachment1.SendItems = False
                PrintEmailAttachment1.SendItemsFormat = Core.NETCore.Exporting.DataExporter.ExportType.Excel
            End If

        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally

            ' Runs even after an error. Here the checkbox state decides whether the address box
            ' and attachment control are enabled, overriding the Enabled values set above.
            SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the snapshot is taken before the first print, then the document prints, then
    ''' the packing list, e-mail and last-report record follow.
    ''' </summary>
    Public Sub Print()
        ' Skipped once the printed flag is set. A successful print below sets it, so later calls
        ' skip the snapshot.
        If Not Warehouse.Vydejka.Tisknuto(iIDDoklad) Then
            Warehouse.Vydejka.UlozitDoVydejkyAktualniStavPohledavekaBonusovychBodu(iIDDoklad)
        End If
        If Not ChkNetiskDoklad.Checked Then
            ' The printed flag is set only when Print returns True; the copies value comes from
            ' the dialog.
            If Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Výdejka", iIDDoklad, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.Default) Then

                Warehouse.Vydejka.Tisknuto(iIDDoklad) = True


            End If

        End If
        ' A packing-list record is created even when the document itself is not printed.
        If Chk_NakList.Checked Then
            Dim sCislo As String = Warehouse.Vydejka.Cislo(iIDDoklad)

            Dim iIDNakladovyList As Integer = Core.NakladoveListy.NakladovyList.AddNew(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDoprava, iIDPrijemce, 0, Val(iIDDoklad), iCastkaCizi, iCastkaCizi, sCislo, "Tisknuto zároveň s výdejkou", sCislo, "", 1, 1, True)

            Dim iIDReport As Integer = Doprava.IDReport(iIDDoprava)
            Dim iIDReportPostalOrder As Integer = Doprava.IDReportPostalOrder(iIDDoprava)
            ' Printed only when the transport has a report (ID above -1) and its setting does not
            ' suppress printing. Printer, copies, quality and paper source come from that report's
            ' stored settings, not from this dialog.
            If iIDReport > -1 And Not Core.Doprava.Setting.NeprovadetTiskNL(iIDDoprava) Then
                Dim objDocSetting As Core.Shared.Setting.Structures.PrintDocumentSetting
                objDocSetting = SettingForPrint.DocumentSetting(iIDReport)

                Core.Printing.Print.Print(iIDReport, "Dodací list: " & sCislo, iIDNakladovyList, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, objDocSetting.Printer, objDocSetting.Copies, objDocSetting.Quality, objDocSetting.PaperSource, Core.Printing.ReportSetting.UsePrintServer(iIDReport))
            End If
            ' The scanner dialog starts with the current code. Only OK writes back the trimmed
            ' value, and & "" turns Nothing into an empty string.
            If Doprava.DotazNa_CarovyKod(iIDDoprava) Then
                Dim frm As New Core.NETCore.Hardware.GUI.BarCodeReader
                frm.Popis = Translator.LocalizedString(992) & vbNewLine & Translator.LocalizedString(993) & " : " & Doprava.NazevDopravy(iIDDoprava)

                frm.BarCode = Core.NakladoveListy.NakladovyList.EANDynamic(iIDNakladovyList)
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    Core.NakladoveListy.NakladovyList.EANDynamic(iIDNakladovyList) = Trim(frm.BarCode & "")
                End If
                frm.Close()
                frm.Dispose()
                frm = Nothing
            End If

        End If

        ' Mail goes out only with the box ticked, a non-blank address and at least one attachment
        ' kind.
        If chkSendByEmail.Checked And Trim(Me.txtEmailAdress.Text & "") <> "" Then
            'Odesilam email
            If PrintEmailAttachment1.SendPDF Or PrintEmailAttachment1.SendEDI Or PrintEmailAttachment1.SendItems Or PrintEmailAttachment1.SendApsi Then
                Dim PrilohaODB As String = ""
                Dim PrilohaODB_EDO As String = ""
                Dim PrilohaODB_Apsi As String = ""
                Dim PrilohaODB_Polozky As String = ""
                If PrintEmailAttachment1.SendPDF Then
                    PrilohaODB = Core.Printing.Print.CreatePDF(CboDokument.SelectedItem.DataValue, Val(iIDDoklad), "", "", "", "", Core.Printing.Enums.QryType.Vydejka, "Výdejka " & Warehouse.Vydejka.Cislo(iIDDoklad) & " ")
                End If
                If PrintEmailAttachment1.SendEDI Then
                    PrilohaODB_EDO = IxleZa.EDI.Export.IxlezaNET.DodaciListy.ExportToIxlezaXML(iIDDoklad, True)
                End If
                If PrintEmailAttachment1.SendApsi Then
                    PrilohaODB_Apsi = IxleZa.EDI.Export.IxlezaNET.DodaciListy.ExportToApsi(iIDDoklad)
                End If

                If PrintEmailAttachment1.SendItems Then
                    PrilohaODB_Polozky = Core.Printing.Print.CreateExportItems(iIDDoklad, Core.Printing.Print.ExportItemsType.Vydejka, PrintEmailAttachment1.SendItemsFormat, True, "")
                End If


                ' Attachment paths are always joined with ";", empty ones included. A PDF-only
                ' send gives "path;;;", in the order PDF, EDI, items, Apsi.
                Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, txtEmailAdress.Text, SettingForPrint.Subject(PrintGroup), SettingForPrint.EmailBody(PrintGroup), PrilohaODB & ";" & PrilohaODB_EDO & ";" & PrilohaODB_Polozky & ";" & PrilohaODB_Apsi, False)

                ' Each temporary file is deleted in its own Try, so one failure does not keep the
                ' others. File.Exists is False for the empty path of an attachment that was not
                ' made.
                Try
                    If IO.File.Exists(PrilohaODB) Then
                        IO.File.Delete(PrilohaODB)
                    End If
                Catch
                End Try
                Try
                    If IO.File.Exists(PrilohaODB_EDO) Then
                        IO.File.Delete(PrilohaODB_EDO)
                    End If
                Catch
                End Try
                Try
                    If IO.File.Exists(PrilohaODB_Polozky) Then
                        IO.File.Delete(PrilohaODB_Polozky)
                    End If
                Catch
                End Try
                Try
                    If IO.File.Exists(PrilohaODB_Apsi) Then
                        IO.File.Delete(PrilohaODB_Apsi)
                    End If
                Catch
                End Try


            End If


        End If

        ' Records the chosen report when document printing is not suppressed or the e-mail box is
        ' ticked. This happens even if no mail went out because the address was blank.
        If Not ChkNetiskDoklad.Checked Or chkSendByEmail.Checked Then
            Warehouse.Vydejka.IDLastReport(iIDDoklad) = CboDokument.SelectedItem.DataValue
        End If
    End Sub

    ''' <summary>
    ''' Printing happens during closing: FormClosing sees the OK result and calls Print.
    ''' </summary>
    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CboDokument_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        ' Only the editor button with key "Set" opens the report settings.
        If e.Button.Key = "Set" Then
            EditReportSeting(CboDokument.SelectedItem.DataValue)


        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen report's stored copy count and printer into the dialog. Exceptions are
    ''' swallowed, so with no selection the controls keep their values.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try

            With SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
                nm_Kopie.Value = .Copies
                Set_Printer(.Printer)


            End With
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Selects the first item whose display text equals the name exactly; with no match, the
    ''' current selection stays.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Try
            For i As Integer = 0 To CboTiskarna.Items.Count - 1
                If CboTiskarna.Items(i).DisplayText = Printer Then
                    CboTiskarna.SelectedIndex = i

                    Return
                End If
            Next

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The address box and attachment choices follow the e-mail checkbox.
    ''' </summary>
    Private Sub SetTlacitka()

        If chkSendByEmail.Checked Then

            Me.txtEmailAdress.Enabled = True
            Me.PrintEmailAttachment1.Enabled = True

        Else

            Me.txtEmailAdress.Enabled = False
            Me.PrintEmailAttachment1.Enabled = False
        End If
    End Sub

    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try

            ' The preview passes QryType.ID, while the e-mailed PDF passes QryType.Vydejka, for
            ' the same document ID.
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Val(iIDDoklad), "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.ID, "Vydejka " & Warehouse.Vydejka.Cislo(iIDDoklad))
        Catch ex As Exception
            HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Suppressing the document print locks the report, printer, copies and preview. The packing
    ''' list and e-mail stay available.
    ''' </summary>
    Private Sub ChkNetiskDoklad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNetiskDoklad.CheckedChanged
        If ChkNetiskDoklad.Checked Then
            CboDokument.Enabled = False
            CboTiskarna.Enabled = False
            nm_Kopie.Enabled = False
            BtnNahled.Enabled = False

        Else
            CboDokument.Enabled = True
            CboTiskarna.Enabled = True
            nm_Kopie.Enabled = True
            BtnNahled.Enabled = True

        End If

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkSendByEmail_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendByEmail.CheckedChanged
        Call SetTlacitka()
    End Sub

    ''' <summary>
    ''' Any result other than OK closes the form without printing or sending anything.
    ''' </summary>
    Private Sub Tisk_Vydejka_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Print()
        End If

    End Sub
End Class
