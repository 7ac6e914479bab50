' Runs a dialog that prints a batch of issued documents, identified by a list of IDs, and can also
' email them as attachments. The constructor stores the IDs and document kind, then Nacist fills
' the report and printer combos from the first document and adds one list row per ID. The Print
' and email buttons start the same BackgroundWorker; bg_DoWork either only emails or prints each
' document in turn and optionally emails afterwards. Progress goes back to the UI thread as
' StateChangeInfo objects, which bg_ProgressChanged applies through SetStavDokladu and SetLayout.
Imports Core
Imports Core.NETCore.Doklady.Vydane
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Imports Core.NETCore.Tisk
Imports Infragistics.Win.Misc
Imports System.ComponentModel
Imports Ixleza.Controls
Imports Core.ConnectionClasses
Imports Core.NETCore

Public Class H_Tisk_Doklady
    Inherits Ixleza.Controls.IForm

    Public Const PrintGroup As Integer = 10

    ''' <summary>
    ''' Phases of the whole dialog; SetLayout reacts only to TiskSestavy, PoNacteni, Dokonceno,
    ''' TiskZrusen, PouzeEmail and OdesilaniEmailu, so the other values just refresh the list.
    ''' </summary>
    Public Enum StavTisku
        Pripraven = 1
        Tisk = 2
        Vytisknuto = 3
        TiskSestavy = 4
        PoNacteni = 5
        Dokonceno = 6
        TiskZrusen = 7
        PouzeEmail = 8
        OdesilaniEmailu = 9
    End Enum

    ''' <summary>
    ''' Status of one list row. _NA and Pripraveno share the value 1, so either one shows
    ''' "Připraveno" in SetStavDokladu.
    ''' </summary>
    Public Enum StavTiskuDokladu
        _NA = 1
        Pripraveno = 1
        ProbihaTisk = 2
        Odesilani = 3
        Zruseno = 4
        OK = 0
    End Enum

    ''' <summary>
    ''' Progress payload passed as UserState, because ReportProgress is always called with 0 as its
    ''' percentage; the real percentage travels in HotovoProcent. A VydejkaID of -1 matches no list
    ''' row, so only the dialog phase changes.
    ''' </summary>
    Public Class StateChangeInfo
        Public Property VydejkaID As Integer = -1
        Public Property VydejkaStav As StavTiskuDokladu = StavTiskuDokladu._NA
        Public Property HotovoProcent As Integer = 0
        Public Property Stav As StavTisku = StavTisku.Pripraven

        Public Sub New(ByVal IDVydejka As Integer, ByVal IDStavVydejky As StavTiskuDokladu, ByVal HotovoProcent As Integer, ByVal Stav As StavTisku)
            Me.VydejkaID = IDVydejka
            Me.VydejkaStav = IDStavVydejky
            Me.HotovoProcent = HotovoProcent
            Me.Stav = Stav
        End Sub
    End Class

    Dim ID As Integer
    Dim IDs As New List(Of Integer)

    Dim iIDDruhDokladu As Doklady.Vydane.Enums.Druhy = Doklady.Vydane.Enums.Druhy.NeniDefinovano

    Public WithEvents bg As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Print group picked in Nacist (4, 11 or 3). sendMail uses it to look up the email subject and
    ''' body, so it stays -1 until Nacist has run.
    ''' </summary>
    Private iPrintGroup As Integer = -1

    ''' <summary>
    ''' Sets up the worker for progress reports and cancellation before Nacist runs. Nacist reads
    ''' IDs, so an empty list fails at construction.
    ''' </summary>
    Public Sub New(ByVal IDs As List(Of Integer), ByVal IDDruhDokladu As Doklady.Vydane.Enums.Druhy)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.IDs = IDs
        Me.iIDDruhDokladu = IDDruhDokladu
        Me.bg = New System.ComponentModel.BackgroundWorker
        Me.bg.WorkerReportsProgress = True
        Me.bg.WorkerSupportsCancellation = True
        Nacist()

    End Sub

    ''' <summary>
    ''' The report list depends only on the first ID: its kind, whether it is foreign, and its
    ''' customer's default report. The remaining IDs print with whatever report is chosen for that
    ''' first one.
    ''' </summary>
    Private Sub Nacist()

        ' Holds True so that "Case i" below matches foreign documents.
        Dim i As Boolean = True
        Dim FirstID As Integer = IDs.Item(0)

        Select Case iIDDruhDokladu

            Case Doklady.Vydane.Enums.Druhy.Faktura

                Me.iPrintGroup = 4

                ' For an invoice, the foreign or domestic default invoice report is preselected,
                ' together with the customer's default invoice report.
                Select Case Doklady.Vydane.Doklad.JeZahranicni(FirstID)
                    Case False
                        Printing.UI.GetList_AvailableDocs2(4, CboDokument, _
                                                           Documents.Settings.Printing.IDBaseReport(Doklady.Vydane.Enums.VychoziTiskopisy.Faktura), _
                                                           NETCore.Partneri.Partner.DefaultPrintReportForGroup(Doklady.Vydane.Doklad.IDOdberatel(FirstID), NETCore.Partneri.Partner.DefaultReportGroup.Faktura))
                    Case i
                        Printing.UI.GetList_AvailableDocs2(4, CboDokument, _
                                                           Documents.Settings.Printing.IDBaseReport(Doklady.Vydane.Enums.VychoziTiskopisy.FakturaZahraniční), _
                                                           NETCore.Partneri.Partner.DefaultPrintReportForGroup(Doklady.Vydane.Doklad.IDOdberatel(FirstID), NETCore.Partneri.Partner.DefaultReportGroup.Faktura))

                End Select


            Case Doklady.Vydane.Enums.Druhy.Nabidky

                Me.iPrintGroup = 11

                Printing.UI.GetList_AvailableDocs2(11, CboDokument, _
                                                   Documents.Settings.Printing.IDBaseReport(Doklady.Vydane.Enums.VychoziTiskopisy.NabidkaNaSluzby), _
                                                   NETCore.Partneri.Partner.DefaultPrintReportForGroup(Doklady.Vydane.Doklad.IDOdberatel(FirstID), NETCore.Partneri.Partner.DefaultReportGroup.Nabidky))

            ' Any kind other than invoice or offer is treated as a dispatch note in print group 3.
            Case Else ' Výchozí nastavení

                Me.iPrintGroup = 3

                Select Case Doklady.Vydane.Doklad.JeZahranicni(FirstID)

                    Case False
                        Printing.UI.GetList_AvailableDocs2(3, CboDokument, Documents.Settings.Printing.IDBaseReport(Doklady.Vydane.Enums.VychoziTiskopisy.Vydejka), _
                                                           NETCore.Partneri.Partner.DefaultPrintReportForGroup(Doklady.Vydane.Doklad.IDOdberatel(FirstID), NETCore.Partneri.Partner.DefaultReportGroup.Vydejka))

                    Case i

                        ' A foreign dispatch note fills the list through GetList_AvailableDocs
                        ' using a price-type-specific base report, without the customer default. A
                        ' price type other than Mena or Ceny_Bez_DPH adds no reports here.
                        Select Case Doklady.Vydane.Doklad.TypCeny(FirstID)
                            Case Doklady.Vydane.Enums.TypCeny.Mena
                                Printing.UI.GetList_AvailableDocs(3, CboDokument, Documents.Settings.Printing.IDBaseReport(Doklady.Vydane.Enums.VychoziTiskopisy.VydejkaZahranicni), False, True)

                            Case Doklady.Vydane.Enums.TypCeny.Ceny_Bez_DPH
                                Printing.UI.GetList_AvailableDocs(3, CboDokument, Documents.Settings.Printing.IDBaseReport(Doklady.Vydane.Enums.VychoziTiskopisy.VydejkaBezDPH), False, True)

                        End Select

                End Select

        End Select

        ' Preselects the printer stored for the selected report. If that lookup throws, for
        ' example when no report is selected, the printer list is filled with no preselection
        ' instead.
        Try
            Printing.UI.GetList_Printers(CboTiskarna, Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.Default)
        Catch
            Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.Default)
        End Try

        Dim ID As Integer
        For Each ID In IDs
            ' Each row's key comes from the document ID. SetStavDokladu finds rows by ID.ToString
            ' and BtnNahled_Click reads it back with Val.
            Dim itmVydejka As UltraListViewItem = lstVydejky.Items.Add(ID, Doklady.Vydane.Doklad.CisloDokladu(ID))
            itmVydejka.SubItems("Datum").Value = Doklady.Vydane.Doklad.Datum(ID)
            itmVydejka.SubItems("Odberatel").Value = NETCore.Partneri.Partner.Nazev(Doklady.Vydane.Doklad.IDOdberatel(ID))
            itmVydejka.SubItems("Stav").Value = "Připraveno"
        Next

        ' Sets the idle layout, which enables print and preview and clears both email checkboxes.
        SetLayout(StavTisku.PoNacteni)

    End Sub

    ''' <summary>
    ''' Applies the enabled and visible state of controls for one phase. Cases set only the controls
    ''' they list, so the layout depends on the phases already applied; Dokonceno, for example,
    ''' leaves the progress bar as it was.
    ''' </summary>
    Private Sub SetLayout(ByVal Stav As StavTisku)
        Select Case Stav
            Case StavTisku.TiskSestavy

                pbStavTisku.Visible = True
                lbStav.Visible = True
                BtnTisk.Enabled = False
                BtnNahled.Enabled = False
                BtnStorno.Enabled = False
                BtnZrusitTisk.Enabled = True
                CboDokument.Enabled = False
                CboTiskarna.Enabled = False
                nm_Kopie.Enabled = False

            Case StavTisku.PoNacteni

                pbStavTisku.Visible = False
                lbStav.Visible = False
                BtnTisk.Enabled = True
                BtnNahled.Enabled = True
                BtnStorno.Enabled = True
                BtnZrusitTisk.Enabled = False
                chkPouzeEmaily.Checked = False
                chkSendByEmail.Checked = False

                CboDokument.Enabled = True
                CboTiskarna.Enabled = True
                nm_Kopie.Enabled = True
                BtnOdeslatEmail.Visible = False

            Case StavTisku.Dokonceno

                BtnTisk.Enabled = False
                BtnNahled.Enabled = False
                BtnStorno.Enabled = True
                BtnZrusitTisk.Enabled = False
                BtnOdeslatEmail.Enabled = False
                BtnStorno.Focus()

            ' Only resets the progress bar. The buttons stay as TiskSestavy left them until the
            ' worker completes and Dokonceno is applied.
            Case StavTisku.TiskZrusen

                pbStavTisku.Value = 0
                pbStavTisku.Text = "Přerušeno"

            Case StavTisku.PouzeEmail
                CboDokument.Enabled = False
                CboTiskarna.Enabled = False
                nm_Kopie.Enabled = False
                BtnTisk.Enabled = False
                BtnZrusitTisk.Enabled = False
                chkSendByEmail.Checked = True
                BtnOdeslatEmail.Visible = True

            Case StavTisku.OdesilaniEmailu
                pbStavTisku.Visible = True
                lbStav.Visible = True
                BtnOdeslatEmail.Enabled = False
        End Select

        lstVydejky.Refresh()

    End Sub

    ''' <summary>
    ''' Writes the status text into the row for ID. IDs with no row, such as -1 from whole-batch
    ''' reports, are skipped, but the list is still refreshed.
    ''' </summary>
    Private Sub SetStavDokladu(ByVal ID As Integer, ByVal stav As StavTiskuDokladu)

        If Me.lstVydejky.Items.Exists(ID.ToString) Then
            Select Case stav
                Case StavTiskuDokladu.ProbihaTisk
                    Me.lstVydejky.Items(ID.ToString).SubItems("Stav").Value = "Probíhá tisk..."
                Case StavTiskuDokladu.OK
                    Me.lstVydejky.Items(ID.ToString).SubItems("Stav").Value = "OK."
                Case StavTiskuDokladu.Zruseno
                    Me.lstVydejky.Items(ID.ToString).SubItems("Stav").Value = "Zrušeno"
                Case StavTiskuDokladu._NA
                    Me.lstVydejky.Items(ID.ToString).SubItems("Stav").Value = "Připraveno"
                Case StavTiskuDokladu.Odesilani
                    Me.lstVydejky.Items(ID.ToString).SubItems("Stav").Value = "Odesílání"
                Case Else
                    Me.lstVydejky.Items(ID.ToString).SubItems("Stav").Value = ""
            End Select
        End If

        lstVydejky.Refresh()

    End Sub


    ''' <summary>
    ''' Starts the worker with IDs as its argument. bg_DoWork reads Me.IDs directly, not that
    ''' argument.
    ''' </summary>
    Public Sub Print()
        bg.RunWorkerAsync(Me.IDs)
    End Sub

    ''' <summary>
    ''' Builds one attachment file per document and enabled attachment type, mails them all in one
    ''' message, then deletes the files. Attachments are grouped by type: all PDFs first, then all
    ''' EDI exports, then all item exports, separated by ';'.
    ''' </summary>
    Private Sub sendMail()

        Dim att As New Text.StringBuilder
        Dim attachmentPdf As New Text.StringBuilder
        Dim attachmentEDI As New Text.StringBuilder
        Dim attachmentItems As New Text.StringBuilder

        For Each ID As String In Me.IDs

            ' The file name is a stored prefix, "_", and the document number; with prefix X and
            ' number 123 it becomes "X_123".
            Dim filename As String = Ixleza.Controls.TSaver.LoadObject(Me, "InfoText1", "VD") & "_" & Doklady.Vydane.Doklad.CisloDokladu(ID)

            ' If no attachment type is enabled, nothing is appended and the mail is sent with an
            ' empty attachment string.
            If PrintEmailAttachment1.SendPDF Or PrintEmailAttachment1.SendEDI Or PrintEmailAttachment1.SendItems Then
                If PrintEmailAttachment1.SendPDF Then attachmentPdf.Append(Printing.Print.CreatePDF(CboDokument.SelectedItem.DataValue, ID, "", "", "", "", Printing.Enums.QryType.CheckExist, filename) & ";")
                If PrintEmailAttachment1.SendEDI Then attachmentEDI.Append(EDI.Export.IxlezaNET.VydaneDoklady.ExportToIxlezaXML(ID, True) & ";")
                If PrintEmailAttachment1.SendItems Then attachmentItems.Append(Printing.Print.CreateExportItems(ID, Printing.Print.ExportItemsType.NotCheckExist, PrintEmailAttachment1.SendItemsFormat, True, filename) & ";")
            End If
        Next

        att.Append(attachmentPdf)
        att.Append(attachmentEDI)
        att.Append(attachmentItems)
        ' This drops the trailing ';'. If no attachment was appended, Length is 0 and nothing
        ' is removed.
        If att.Length > 0 Then att.Remove(att.Length - 1, 1)

        Dim ok As Boolean = Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting,
                                                                      txtEmailAdress.Text,
                                                                      Setting.SettingForPrint.Subject(Me.iPrintGroup),
                                                                      Setting.SettingForPrint.EmailBody(Me.iPrintGroup),
                                                                      att.ToString,
                                                                      False)


        ' Documents are flagged as sent only when sendmail reports success; a failed send leaves
        ' every flag unchanged.
        If ok Then
            For Each ID As Integer In Me.IDs
                Doklady.Vydane.Doklad.SentByEmail(ID) = True
            Next
        End If


        ' Splits the same ';' list back into paths and deletes each file that exists. A failed
        ' delete is ignored so the remaining files are still tried.
        Dim t As String
        For Each t In att.ToString.Split(";"c)
            Try
                If System.IO.File.Exists(t) Then
                    System.IO.File.Delete(t)
                End If
            Catch

            End Try
        Next
    End Sub




#Region "Events"

    ''' <summary>
    ''' Disables the controls before starting, so the worker is not started twice while it is busy.
    ''' </summary>
    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click

        SetLayout(StavTisku.TiskSestavy)
        Print()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Cancellation is only checked between documents in bg_DoWork, so the document being printed
    ''' finishes first.
    ''' </summary>
    Private Sub BtnZrusitTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZrusitTisk.Click

        SetLayout(StavTisku.TiskZrusen)
        bg.CancelAsync()

    End Sub

    ''' <summary>
    ''' Previews only the first selected row, on the printer shown in the printer combo. Any
    ''' exception is shown as a message, not raised.
    ''' </summary>
    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click

        Try
            If lstVydejky.SelectedItems.Count > 0 Then
                Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Val(lstVydejky.SelectedItems(0).Key), "", "", "", "", CboTiskarna.SelectedItem.DisplayText, Printing.Enums.QryType.CheckExist, "Doklady : " & Doklady.Vydane.Doklad.CisloDokladu(Val(lstVydejky.SelectedItems(0).Key)))
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Pro zobrazení náhledu je nutné označit požadovanou fakturu v seznamu.", MsgBoxStyle.Exclamation, Nothing, "")
            End If
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    ''' <summary>
    ''' Switches between the email-only layout, which shows BtnOdeslatEmail, and the normal idle
    ''' layout.
    ''' </summary>
    Private Sub chkPouzeEmaily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPouzeEmaily.CheckedChanged
        If Me.chkPouzeEmaily.Checked = True Then
            SetLayout(StavTisku.PouzeEmail)
        Else
            SetLayout(StavTisku.PoNacteni)
        End If
    End Sub

    ''' <summary>
    ''' Runs after success, cancellation or an exception in bg_DoWork. The layout always becomes
    ''' Dokonceno, and only an exception is shown to the user.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        SetLayout(StavTisku.Dokonceno)
        If e.Error IsNot Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(e.Error.Message, MsgBoxStyle.Exclamation, Nothing, "")
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Status changes reach the UI only through ReportProgress. The
    ''' email-only branch is the path BtnOdeslatEmail takes, because that button is visible only
    ''' while chkPouzeEmaily is checked.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork


        If chkPouzeEmaily.Checked Then
            bg.ReportProgress(0, New StateChangeInfo(-1, StavTiskuDokladu._NA, 50, StavTisku.OdesilaniEmailu))
            sendMail()
            bg.ReportProgress(0, New StateChangeInfo(-1, StavTiskuDokladu._NA, 100, StavTisku.Dokonceno))
            Exit Sub
        End If

        Dim pom As Integer = Me.IDs.Count
        Dim pomCur As Integer = 0
        ' prc is the count divided by 100, so pomCur / prc equals pomCur * 100 / count. With 4
        ' documents, prc is 0.04 and the bar shows 25, 50, 75 and 100.
        Dim prc As Double = pom / 100

        For Each vydejka As Integer In Me.IDs
            pomCur += 1

            If bg.CancellationPending = False Then
                bg.ReportProgress(0, New StateChangeInfo(vydejka, StavTiskuDokladu.ProbihaTisk, pomCur / prc, StavTisku.Tisk))

                ' vlastni proces tisku
                Printing.Print.Print(CboDokument.SelectedItem.DataValue, Translator.LocalizedString(989) & " Faktura", vydejka, "", "", "", "", CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.Default)

                ' Marks the document as printed after the print call returns, writing the flag
                ' only if it was not set already.
                If Doklady.Vydane.Doklad.Tisknuto(vydejka) = False Then
                    Doklady.Vydane.Doklad.Tisknuto(vydejka) = True
                End If

                bg.ReportProgress(0, New StateChangeInfo(vydejka, StavTiskuDokladu.OK, pomCur / prc, StavTisku.Tisk))
                ' Waits one second after each document before the cancellation check for the next
                ' one.
                System.Threading.Thread.Sleep(1000)

            Else
                ' When cancelled, the worker stops without emailing and without the final
                ' Dokonceno report; RunWorkerCompleted applies Dokonceno instead.
                Exit Sub
            End If
        Next

        ' Emails after printing only when the checkbox is set and the address is not blank.
        ' Appending "" turns a Nothing text into an empty string before Trim.
        If chkSendByEmail.Checked And Trim(txtEmailAdress.Text & "") <> "" Then
            bg.ReportProgress(0, New StateChangeInfo(-1, StavTiskuDokladu.Odesilani, 95, StavTisku.OdesilaniEmailu))


            sendMail()
        End If

        bg.ReportProgress(0, New StateChangeInfo(-1, StavTiskuDokladu.OK, 100, StavTisku.Dokonceno))

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. It updates the row first, then the dialog phase, then the bar, whose
    ''' text shows the phase name.
    ''' </summary>
    Private Sub bg_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg.ProgressChanged

        Dim v As StateChangeInfo = CType(e.UserState, StateChangeInfo)
        SetStavDokladu(v.VydejkaID, v.VydejkaStav)
        SetLayout(v.Stav)
        pbStavTisku.Value = v.HotovoProcent
        pbStavTisku.Text = v.Stav.ToString

    End Sub

    Private Sub bg_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bg.Disposed

        bg.Dispose()

    End Sub



    ''' <summary>
    ''' Opens the settings of the report currently selected in CboDokument.
    ''' </summary>
    Private Sub CboDokument_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick

        Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)

    End Sub

#End Region

    ''' <summary>
    ''' Needs at least one attachment type and a non-blank address before starting the worker.
    ''' Otherwise it shows a message and starts nothing.
    ''' </summary>
    Private Sub BtnOdeslatEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOdeslatEmail.Click
        If PrintEmailAttachment1.SendPDF Or PrintEmailAttachment1.SendEDI Or PrintEmailAttachment1.SendItems Then
            If Trim(txtEmailAdress.Text & "") = "" Then
                Ixleza.Controls.UI.MsgboxTranslated("Je nutné vyplnit emailovou adresu.", MsgBoxStyle.Exclamation, Nothing, "")
                Exit Sub
            End If

            ' Disables this button before starting the worker, so a second click cannot start it
            ' while it is busy.
            SetLayout(StavTisku.OdesilaniEmailu)

            bg.RunWorkerAsync(Me.IDs)
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Je nutné vybrat formát přílohy.", MsgBoxStyle.Exclamation, Nothing, "")
        End If

    End Sub

    Private Sub H_Tisk_Doklady_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
