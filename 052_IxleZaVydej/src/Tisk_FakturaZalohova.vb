' Prints an advance invoice in up to two independent copies (a main document and an accounting
' document) and can email it with chosen attachments. The constructor loads everything through
' Nacist, which fills the report, printer, quality and paper-source lists and prefills the email
' fields from partner settings. The combo ValueChanged handlers then apply each report's stored
' print settings through the Set_ helpers. Print reads the final control state, sends print jobs,
' builds and mails attachments, and writes results back to the document. Both print groups and the
' email subject and body share the PrintGroup value.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.DBCommon
Imports Core.NETCore.DBCommon.SearchComparer
Imports Ixleza
Imports Core.NETCore.UI
Imports Core.NETCore.SubSystemInfo
Imports Ixleza.Controls

Public Class Tisk_FakturaZalohova
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Passed to GetList_AvailableDocs for both report lists and used as the key for the email
    ''' Subject and EmailBody, so all three use the same print group.
    ''' </summary>
    Private PrintGroup As Integer = 81
    ''' <summary>
    ''' Stays -1 until the constructor assigns it, and Nacist runs only after that assignment.
    ''' </summary>
    Private iIDDoklad As Integer = -1

#Region "Dispose&Init"
    Public Sub New(IDDoklad As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDDoklad = IDDoklad
        ' Runs after InitializeComponent because Nacist fills controls that must already exist.
        Nacist()

    End Sub

#End Region
#Region "Nacist"

    Private Sub Nacist()
        Dim True1 As Boolean = True
        Dim Paremail As NETCore.Partneri.Email.EmailingSettings
        ' Email settings are read for the recipient (iIDPrijemce), while the fallback addresses
        ' come from the customer (iIDOdberatel); these two IDs can differ.
        Dim iIDOdberatel As Integer = Doklady.Vydane.Doklad.IDOdberatel(iIDDoklad)
        Dim iIDPrijemce As Integer = Doklady.Vydane.Doklad.IDPrijemce(iIDDoklad)
        Dim bJeZahranicni As Boolean = Doklady.Vydane.Doklad.JeZahranicni(iIDDoklad)

        ' The two branches cover both values of the flag: a foreign document offers the EN
        ' advance-invoice report as the base, and any other document offers the local one.
        If Not bJeZahranicni Then
            Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, Documents.Settings.Printing.IDBaseReport(Doklady.Vydane.Enums.VychoziTiskopisy.Vydej_ZalohovaFaktura), False, True)
        ElseIf (bJeZahranicni = True1) Then
            Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, Documents.Settings.Printing.IDBaseReport(Doklady.Vydane.Enums.VychoziTiskopisy.Vydej_ZalohovaFakturaEN), False, True)
        End If


        ' The accounting list always uses the same base report, whatever the foreign flag is.
        Printing.UI.GetList_AvailableDocs(PrintGroup, cboDokumentProUcetnictvi, Documents.Settings.Printing.IDBaseReport(Doklady.Vydane.Enums.VychoziTiskopisy.Vydej_ZalohovaFaktura_Ucetnictvi), False, True)
        ' Preselects the printer stored for the selected report. If no item is selected or the
        ' lookup throws, the catch fills the list with an empty preferred printer instead.
        Try
            Printing.UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue)).Printer, Enums.PrinterUseTCPServer.UseSettings)
        Catch
            Printing.UI.GetList_Printers(CboTiskarna, "", Enums.PrinterUseTCPServer.UseSettings)
        End Try
        Try
            Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi, Setting.SettingForPrint.DocumentSetting(CInt(cboDokumentProUcetnictvi.SelectedItem.DataValue)).Printer, Enums.PrinterUseTCPServer.UseSettings)
        Catch
            Printing.UI.GetList_Printers(cboTiskarnaProUcetnictvi, "", Enums.PrinterUseTCPServer.UseSettings)
        End Try

        ' Initial selections only. Choosing a report later overwrites quality and paper source
        ' from that report's stored settings through the ValueChanged handlers.
        Printing.UI.GetList_Quality(CboKvalita, Printing.Enums.Quality.NIKDY)
        Printing.UI.GetList_PaperSource(CboZdrojPapiru, Enums.PrintPaperSource.NEZADANO)
        Printing.UI.GetList_Quality(cboKvalitaProUcetnictvi, Printing.Enums.Quality.NIKDY)
        Printing.UI.GetList_PaperSource(CboZdrojPapiruProUcetnictvi, Enums.PrintPaperSource.NEZADANO)

        Paremail = NETCore.Partneri.Email.GetPartnerEmailingSettings(iIDPrijemce)

        ' If any of the partner's three attachment flags is on, the partner's own recipients and
        ' attachment choices are used as they are.
        If Paremail.VydaneDoklady.SendPDF = True Or Paremail.VydaneDoklady.SendIxlezaXML = True Or Paremail.VydaneDoklady.SendItems = True Then
            txtEmailAdress.Text = Paremail.VydaneDoklady.EmailRecipients
            txtEmailAdress.Enabled = True
            ' The send box is ticked only for a non-blank address list. For example, a value of "
            ' " trims to length 0, so the box stays unticked.
            If Trim(txtEmailAdress.Text).Length > 0 Then
                chkSendByEmail.Checked = True
                gbSendEmail.Enabled = True
            End If
            PrintEmailAttachment1.SendPDF = Paremail.VydaneDoklady.SendPDF
            PrintEmailAttachment1.SendEDI = Paremail.VydaneDoklady.SendIxlezaXML
            PrintEmailAttachment1.SendItems = Paremail.VydaneDoklady.SendItems
            PrintEmailAttachment1.SendItemsFormat = Paremail.VydaneDoklady.ItemsExportType
        Else
            ' Only runs for a positive customer ID; otherwise the address box is left as it is. In
            ' this branch nothing ticks chkSendByEmail, so the user must tick it before Print will
            ' send.
            If iIDOdberatel > 0 Then
                txtEmailAdress.Text = ""
                Dim pairs As SortedList(Of String, NETCore.Partneri.PartnerContactInfo) = NETCore.Partneri.Email.GetPartnerOthersEmails(iIDOdberatel)
                For Each pair As NETCore.Partneri.PartnerContactInfo In pairs.Values
                    ' Each address gets a trailing separator. Two addresses a and b give "a;b;",
                    ' with the other contact emails first and the e-shop emails after them.
                    txtEmailAdress.Text &= pair.Content & ";"
                Next

                pairs = NETCore.Partneri.Email.GetPartnerEshopEmails(iIDOdberatel)
                For Each pair As NETCore.Partneri.PartnerContactInfo In pairs.Values
                    txtEmailAdress.Text &= pair.Content & ";"
                Next
            End If
            ' The global email permission applies only in this branch (default addresses): when it
            ' is off, the send checkbox is unticked and locked, so Print sends nothing. A partner's
            ' own settings above stand.
            If Setting.SettingForPrint.AllowSendDocumentsViaEmail = True Then
                txtEmailAdress.Enabled = True
                gbSendEmail.Enabled = True
            Else
                txtEmailAdress.Enabled = False
                gbSendEmail.Enabled = False
                chkSendByEmail.Checked = False
                chkSendByEmail.Enabled = False
            End If
            ' Default attachment set when the partner has none: PDF only, with no EDI and no item
            ' export.
            PrintEmailAttachment1.SendPDF = True
            PrintEmailAttachment1.SendEDI = False
            PrintEmailAttachment1.SendItems = False
            PrintEmailAttachment1.SendItemsFormat = Exporting.DataExporter.ExportType.PriceListXLS
        End If
    End Sub

    ''' <summary>
    ''' Keeps the email group and the attachment control enabled exactly when the send box is
    ''' ticked. It is called from the checkbox's CheckedChanged handler.
    ''' </summary>
    Private Sub SetTlacitka()

        If chkSendByEmail.Checked Then
            gbSendEmail.Enabled = True
            PrintEmailAttachment1.Enabled = True
        Else
            gbSendEmail.Enabled = False
            PrintEmailAttachment1.Enabled = False
        End If

    End Sub

#End Region
#Region "Tisk"
    ''' <summary>
    ''' Runs the main print job, then the accounting print job, then the email. Each print job is
    ''' skipped by its own checkbox and reads only the current control values.
    ''' </summary>
    Public Sub Print()
        ' The UlozitDoDokladu... call runs only while Tisknuto reports False for this document, so
        ' it happens before the first print and not on reprints.
        If Not (Doklady.Vydane.Doklad.Tisknuto(CInt(Val(iIDDoklad))) = True) Then
            Doklady.Vydane.Doklad.UlozitDoDokladuAktualniStavPohledavekaBonusovychBodu(CInt(Val(iIDDoklad)))
        End If

        If Not ChkNetiskDoklad.Checked Then
            Printing.Print.Print(CInt(CboDokument.SelectedItem.DataValue), "Print document", CStr(Val(iIDDoklad)), "", "", "", "", CurrentConnection.mdCurrent.User.UserName, CStr(CboTiskarna.SelectedItem.DataValue), CStr(nm_Kopie.Value), CStr(CboKvalita.SelectedItem.DataValue), CStr(CboZdrojPapiru.SelectedItem.DataValue), Enums.PrinterUseTCPServer.UseSettings)
        End If

        If Not chkNetisDokladProUcetnictvi.Checked Then
            Printing.Print.Print(CInt(cboDokumentProUcetnictvi.SelectedItem.DataValue), "Print document", CStr(Val(iIDDoklad)), "", "", "", "", CurrentConnection.mdCurrent.User.UserName, CStr(cboTiskarnaProUcetnictvi.SelectedItem.DataValue), CStr(nm_KopieProUcetnictvi.Value), CStr(cboKvalitaProUcetnictvi.SelectedItem.DataValue), CStr(CboZdrojPapiruProUcetnictvi.SelectedItem.DataValue), Enums.PrinterUseTCPServer.UseSettings)
        End If

        ' Sending needs three things: the box ticked, a non-blank address text, and at least one
        ' attachment type chosen.
        If chkSendByEmail.Checked And Not Trim(txtEmailAdress.Text & "") = "" Then
            If PrintEmailAttachment1.SendPDF = True Or PrintEmailAttachment1.SendEDI = True Or PrintEmailAttachment1.SendItems = True Then
                Dim FNamePDF As String = ""
                Dim FNameEDI As String = ""
                Dim FNameItems As String = ""

                If PrintEmailAttachment1.SendPDF = True Then
                    ' The PDF is always built from the main report selected in CboDokument, even
                    ' when the main print is skipped and its combo is disabled.
                    FNamePDF = Printing.Print.CreatePDF(CInt(CboDokument.SelectedItem.DataValue), CStr(Val(iIDDoklad)), "", "", "", "", Printing.Enums.QryType.SendToPdf, "Print document")
                End If
                If PrintEmailAttachment1.SendEDI Then
                    FNameEDI = EDI.Export.IxlezaNET.VydaneDoklady.ExportToIxlezaXML(iIDDoklad, True)
                End If
                If PrintEmailAttachment1.SendItems Then
                    FNameItems = Printing.Print.CreateExportItems(iIDDoklad, Printing.Print.ExportItemsType.Doklad, PrintEmailAttachment1.SendItemsFormat, True, "")
                End If

                ' Attachment names are joined with ";" even when some are empty. For example, PDF
                ' only gives "file.pdf;;". The send result is stored on the document whether it
                ' succeeded or not.
                Dim Sended As Boolean = Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, txtEmailAdress.Text, Setting.SettingForPrint.Subject(PrintGroup), Setting.SettingForPrint.EmailBody(PrintGroup), FNamePDF & ";" & FNameEDI & ";" & FNameItems, False)
                Doklady.Vydane.Doklad.SentByEmail(iIDDoklad) = Sended

                ' Temporary attachment files are removed after the send attempt. Each delete has
                ' its own Try so one failure doesn't stop the others. An empty name fails
                ' File.Exists and is skipped.
                Try
                    If System.IO.File.Exists(FNamePDF) Then
                        System.IO.File.Delete(FNamePDF)
                    End If
                Catch ex As Exception
                End Try

                Try
                    If System.IO.File.Exists(FNameEDI) Then
                        System.IO.File.Delete(FNameEDI)
                    End If
                Catch ex As Exception
                End Try

                Try
                    If System.IO.File.Exists(FNameItems) Then
                        System.IO.File.Delete(FNameItems)
                    End If
                Catch ex As Exception
                End Try
            End If
        End If

        ' Records the main report as the document's last report when it was printed or the send
        ' box was ticked. This happens even if no address was given. If printing is skipped and
        ' email is unticked, the record is left unchanged.
        If ChkNetiskDoklad.Checked = False Or chkSendByEmail.Checked Then
            Doklady.Vydane.Doklad.IDLastReport(iIDDoklad) = CInt(CboDokument.SelectedItem.DataValue)
        End If

    End Sub

#End Region
#Region "Tlacitka"
    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Print()
    End Sub
    ''' <summary>
    ''' Loads the stored settings of the newly chosen main report into copies, printer, quality and
    ''' paper source. Quality and paper source are parsed with Val, so non-numeric text becomes 0.
    ''' Any exception, such as no selected item, is swallowed and the previous values stay.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboDokument.ValueChanged
        Try
            Dim tmp As Core.Shared.Setting.Structures.PrintDocumentSetting = Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue))
            nm_Kopie.Value = tmp.Copies
            Set_Printer(tmp.Printer)
            Set_Quality(CType(CInt(Val(tmp.Quality)), Printing.Enums.Quality))
            Set_PaperSource(CType(CInt(Val(tmp.PaperSource)), Enums.PrintPaperSource))

        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Matches on the visible printer name and selects the first match. If nothing matches, the
    ''' current selection is left unchanged.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        For idx As Integer = 0 To CboTiskarna.Items.Count - 1
            If CboTiskarna.Items(idx).DisplayText = Printer Then
                CboTiskarna.SelectedIndex = idx
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Matches on the item's DataValue rather than its text. If nothing matches, the current
    ''' selection stays.
    ''' </summary>
    Private Sub Set_PaperSource(ByVal Source As Enums.PrintPaperSource)
        For idx As Integer = 0 To CboZdrojPapiru.Items.Count - 1
            If CboZdrojPapiru.Items(idx).DataValue = Source Then
                CboZdrojPapiru.SelectedIndex = idx
                Exit For
            End If
        Next
    End Sub

    Private Sub Set_Quality(ByVal Source As Printing.Enums.Quality)
        For idx As Integer = 0 To CboKvalita.Items.Count - 1
            If CboKvalita.Items(idx).DataValue = Source Then
                CboKvalita.SelectedIndex = idx
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Accounting counterpart of Set_Printer, with the same first-match rule and the same no-match
    ''' behaviour.
    ''' </summary>
    Private Sub Set_PrinterProUcetnictvi(ByVal Printer As String)
        For idx As Integer = 0 To cboTiskarnaProUcetnictvi.Items.Count - 1
            If cboTiskarnaProUcetnictvi.Items(idx).DisplayText = Printer Then
                cboTiskarnaProUcetnictvi.SelectedIndex = idx
                Exit For
            End If
        Next
    End Sub
    Private Sub Set_PaperSourceProUcetnictvi(ByVal Source As Enums.PrintPaperSource)
        For idx As Integer = 0 To CboZdrojPapiruProUcetnictvi.Items.Count - 1
            If CboZdrojPapiruProUcetnictvi.Items(idx).DataValue = Source Then
                CboZdrojPapiruProUcetnictvi.SelectedIndex = idx
                Exit For
            End If
        Next
    End Sub

    Private Sub Set_QualityProUcetnictvi(ByVal Source As Printing.Enums.Quality)
        For idx As Integer = 0 To cboKvalitaProUcetnictvi.Items.Count - 1
            If cboKvalitaProUcetnictvi.Items(idx).DataValue = Source Then
                cboKvalitaProUcetnictvi.SelectedIndex = idx
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Previews the main report on the selected printer, titled with the document number. Errors go
    ''' to ErrorHandler.
    ''' </summary>
    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            Printing.Print.NahledTisk(CInt(CboDokument.SelectedItem.DataValue), CStr(Val(iIDDoklad)), "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Printing.Enums.QryType.GoDirectlyToPrinter, "Zalohová faktura " & Doklady.Vydane.Doklad.CisloDokladu(iIDDoklad))
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Opens the settings editor for the selected main report. This handler does not reload the
    ''' copies and printer fields itself.
    ''' </summary>
    Private Sub BtnSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeting.Click
        Printing.UI.EditReportSeting(CInt(CboDokument.SelectedItem.DataValue))
    End Sub
    Private Sub BtnSettingProUcetnictvi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSettingProUcetnictvi.Click
        Printing.UI.EditReportSeting(CInt(cboDokumentProUcetnictvi.SelectedItem.DataValue))
    End Sub

    ''' <summary>
    ''' Accounting preview. Unlike the main preview, it shows the error text in a translated message
    ''' box.
    ''' </summary>
    Private Sub BtnNahledProUcetnictvi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahledProUcetnictvi.Click
        Try
            Printing.Print.NahledTisk(CInt(cboDokumentProUcetnictvi.SelectedItem.DataValue), CStr(Val(iIDDoklad)), "", "", "", "", cboTiskarnaProUcetnictvi.SelectedItem.DisplayText, Printing.Enums.QryType.GoDirectlyToPrinter, "Print document")
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Same as CboDokument_ValueChanged, but for the accounting controls.
    ''' </summary>
    Private Sub cboDokumentProUcetnictvi_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboDokumentProUcetnictvi.ValueChanged
        Try
            Dim tmp As Core.Shared.Setting.Structures.PrintDocumentSetting = Setting.SettingForPrint.DocumentSetting(CInt(cboDokumentProUcetnictvi.SelectedItem.DataValue))
            nm_KopieProUcetnictvi.Value = tmp.Copies
            Set_PrinterProUcetnictvi(tmp.Printer)
            Set_QualityProUcetnictvi(CType(CInt(Val(tmp.Quality)), Printing.Enums.Quality))
            Set_PaperSourceProUcetnictvi(CType(CInt(Val(tmp.PaperSource)), Enums.PrintPaperSource))
        Catch
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Locks the main print controls while their print is skipped. Print still checks the box
    ''' itself rather than relying on the disabled state.
    ''' </summary>
    Private Sub ChkNetiskDoklad_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNetiskDoklad.CheckedChanged
        If ChkNetiskDoklad.Checked Then
            CboDokument.Enabled = False
            CboTiskarna.Enabled = False
            nm_Kopie.Enabled = False
            CboKvalita.Enabled = False
            CboZdrojPapiru.Enabled = False
            BtnNahled.Enabled = False
            BtnSeting.Enabled = False
        Else
            CboDokument.Enabled = True
            CboTiskarna.Enabled = True
            nm_Kopie.Enabled = True
            CboKvalita.Enabled = True
            CboZdrojPapiru.Enabled = True
            BtnNahled.Enabled = True
            BtnSeting.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Locks the accounting print controls while their print is skipped, mirroring the main group.
    ''' </summary>
    Private Sub chkNetisDokladProUcetnictvi_CheckedChanged(sender As Object, e As EventArgs) Handles chkNetisDokladProUcetnictvi.CheckedChanged
        If chkNetisDokladProUcetnictvi.Checked Then
            cboDokumentProUcetnictvi.Enabled = False
            cboTiskarnaProUcetnictvi.Enabled = False
            nm_KopieProUcetnictvi.Enabled = False
            cboKvalitaProUcetnictvi.Enabled = False
            CboZdrojPapiruProUcetnictvi.Enabled = False
            BtnNahledProUcetnictvi.Enabled = False
            BtnSettingProUcetnictvi.Enabled = False
        Else
            cboDokumentProUcetnictvi.Enabled = True
            cboTiskarnaProUcetnictvi.Enabled = True
            nm_KopieProUcetnictvi.Enabled = True
            cboKvalitaProUcetnictvi.Enabled = True
            CboZdrojPapiruProUcetnictvi.Enabled = True
            BtnNahledProUcetnictvi.Enabled = True
            BtnSettingProUcetnictvi.Enabled = True
        End If
    End Sub

    Private Sub chkSendByEmail_CheckedChanged(sender As Object, e As EventArgs) Handles chkSendByEmail.CheckedChanged

        SetTlacitka()

    End Sub

End Class
