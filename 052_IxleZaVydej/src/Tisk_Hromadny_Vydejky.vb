' Drives a batch print dialog for a list of dispatch-note IDs. The constructor fills the report
' and printer combos from the first ID and lists every ID with the status "Připraveno". A
' BackgroundWorker then prints each note in turn and can also email attachments, or it only emails
' them. The worker does not update the list or progress bar itself: it sends StateChangeInfo
' objects through ReportProgress, and bg_ProgressChanged applies them on the UI thread through
' SetStavVydejky and SetLayout. SetLayout is the one place that enables and disables controls for
' each StavTisku stage.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinListView
Imports Core.Enums
Imports Core.NETCore

Public Class Tisk_Hromadny_Vydejky

    ''' <summary>
    ''' Overall stage of the dialog. SetLayout reacts only to TiskSestavy, PoNacteni, Dokonceno,
    ''' TiskZrusen, PouzeEmail and OdesilaniEmailu, so Pripraven, Tisk and Vytisknuto just refresh
    ''' the list. bg_ProgressChanged also shows the member name as the progress bar text.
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
    ''' Per-row status. _NA and Pripraveno share the value 1, so they are interchangeable and both
    ''' display "Připraveno". OK is 0.
    ''' </summary>
    Public Enum StavTiskuVydejky
        _NA = 1
        Pripraveno = 1
        ProbihaTisk = 2
        Odesilani = 3
        Zruseno = 4
        OK = 0
    End Enum

    ''' <summary>
    ''' Report group number used both when listing the available documents and when reading the
    ''' email subject and body.
    ''' </summary>
    Public Const PrintGroup As Integer = 10

    Dim ID As Int32
    Dim IDs As New List(Of Int32)
    Public WithEvents bg As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' IDs must contain at least one entry, because Nacist reads IDs(0). The worker is created
    ''' before Nacist runs, so it exists as soon as the form does.
    ''' </summary>
    Public Sub New(ByVal IDs As List(Of Int32))

        ' Pøíkaz Call je vyžadován návrháøem formuláøe Windows Form.
        InitializeComponent()

        ' Proveïte libovolnou inicializaci po volání funkce InitializeComponent().

        Me.IDs = IDs
        ' Both switches are needed: DoWork reports every step through ReportProgress and polls
        ' CancellationPending before each note.
        Me.bg = New System.ComponentModel.BackgroundWorker
        Me.bg.WorkerReportsProgress = True
        Me.bg.WorkerSupportsCancellation = True

        Nacist()

    End Sub

    ''' <summary>
    ''' The first ID alone decides between the domestic and the foreign base report. It also
    ''' supplies the customer whose default report for the Vydejky group is preselected, and that
    ''' choice then applies to the whole batch.
    ''' </summary>
    Private Sub Nacist()

        Dim Zahranicni As Boolean = True
        Dim ID As Integer = Me.IDs(0)

        Dim JeZahranicni As Boolean

        JeZahranicni = Warehouse.Vydejka.JeZahranicni(ID)

        If JeZahranicni = False Then
            Call Core.Printing.UI.GetList_AvailableDocs2(PrintGroup, Me.CboDokument, Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.VYDEJKA_2005), Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(Warehouse.Vydejka.IDOdberatel(ID), Core.NETCore.Partneri.Partner.DefaultReportGroup.Vydejky))
        ElseIf JeZahranicni = Zahranicni Then
            Call Core.Printing.UI.GetList_AvailableDocs2(PrintGroup, Me.CboDokument, Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.ZAHRANI_VYDEJKA_2005), Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup(Warehouse.Vydejka.IDOdberatel(ID), Core.NETCore.Partneri.Partner.DefaultReportGroup.Vydejky))
        End If

        ' If no document ends up selected, SelectedItem is Nothing and the lookup throws, so the
        ' printer list is filled with no preferred printer.
        Try
            Call Core.Printing.UI.GetList_Printers(Me.CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CInt(Me.CboDokument.SelectedItem.DataValue)).Printer, PrinterUseTCPServer.Default)
        Catch ex As Exception
            Call Core.Printing.UI.GetList_Printers(Me.CboTiskarna, "", PrinterUseTCPServer.Default)
        End Try

        Dim i As UltraListViewItem

        ' Each row's key is the ID as text. SetStavVydejky and BtnNahled find rows again by that
        ' key.
        For Each ID In Me.IDs
            i = Me.lstVydejky.Items.Add(CStr(ID), Warehouse.Vydejka.Cislo(ID))
            i.SubItems("Datum").Value = Warehouse.Vydejka.Datum(ID)
            i.SubItems("Odberatel").Value = Core.NETCore.Partneri.Partner.Nazev(Warehouse.Vydejka.IDOdberatel(ID))
            i.SubItems("Stav").Value = "Připraveno"
        Next

        SetLayout(StavTisku.PoNacteni)
    End Sub


    Private Sub SetLayout(Stav As StavTisku)
        Select Case Stav


            Case StavTisku.TiskSestavy
                Me.pbStavTisku.Visible = True
                Me.lbStav.Visible = True
                Me.BtnTisk.Enabled = False
                Me.BtnNahled.Enabled = False
                Me.BtnStorno.Enabled = False
                Me.BtnZrusitTisk.Enabled = True
                Me.CboDokument.Enabled = False
                Me.CboTiskarna.Enabled = False
                Me.nm_Kopie.Enabled = False


            Case StavTisku.PoNacteni
                Me.pbStavTisku.Visible = False
                Me.lbStav.Visible = False
                Me.BtnTisk.Enabled = True
                Me.BtnNahled.Enabled = True
                Me.BtnStorno.Enabled = True
                Me.BtnZrusitTisk.Enabled = False
                Me.chkPouzeEmaily.Checked = False
                Me.chkSendByEmail.Checked = False
                Me.CboDokument.Enabled = True
                Me.CboTiskarna.Enabled = True
                Me.nm_Kopie.Enabled = True
                Me.BtnOdeslatEmail.Visible = False

            Case StavTisku.Dokonceno
                Me.BtnTisk.Enabled = False
                Me.BtnNahled.Enabled = False
                Me.BtnStorno.Enabled = True
                Me.BtnZrusitTisk.Enabled = False
                Me.BtnOdeslatEmail.Enabled = False
                Me.BtnStorno.Focus()

            ' Only resets the progress bar. The buttons stay as TiskSestavy left them until
            ' RunWorkerCompleted switches the layout to Dokonceno.
            Case StavTisku.TiskZrusen
                Me.pbStavTisku.Value = 0
                Me.pbStavTisku.Text = "Přerušeno"


            Case StavTisku.PouzeEmail
                Me.CboDokument.Enabled = False
                Me.CboTiskarna.Enabled = False
                Me.nm_Kopie.Enabled = False
                Me.BtnTisk.Enabled = False
                Me.BtnZrusitTisk.Enabled = False
                Me.chkSendByEmail.Checked = True
                Me.BtnOdeslatEmail.Visible = True

            Case StavTisku.OdesilaniEmailu
                Me.pbStavTisku.Visible = True
                Me.lbStav.Visible = True
                Me.BtnOdeslatEmail.Enabled = False
        End Select

        Me.lstVydejky.Refresh()

    End Sub

    ''' <summary>
    ''' Rows are found by key. Stage-only reports pass ID -1, which matches no row, so only the
    ''' refresh runs.
    ''' </summary>
    Private Sub SetStavVydejky(ID As Integer, stav As StavTiskuVydejky)
        If (Me.lstVydejky.Items.Exists(CStr(ID))) Then

            Select Case stav

                Case StavTiskuVydejky.ProbihaTisk
                    Me.lstVydejky.Items(CStr(ID)).SubItems("Stav").Value = "Probíhá tisk..."

                Case StavTiskuVydejky.OK
                    Me.lstVydejky.Items(CStr(ID)).SubItems("Stav").Value = "OK."

                Case StavTiskuVydejky.Zruseno
                    Me.lstVydejky.Items(CStr(ID)).SubItems("Stav").Value = "Zrušeno"

                Case StavTiskuVydejky._NA
                    Me.lstVydejky.Items(CStr(ID)).SubItems("Stav").Value = "Připraveno"

                Case StavTiskuVydejky.Odesilani
                    Me.lstVydejky.Items(CStr(ID)).SubItems("Stav").Value = "Odesílání"

                Case Else
                    Me.lstVydejky.Items(CStr(ID)).SubItems("Stav").Value = ""
            End Select
        End If

        Me.lstVydejky.Refresh()
    End Sub

    ''' <summary>
    ''' RunWorkerAsync throws if the worker is already busy. DoWork reads Me.IDs, not the argument
    ''' passed here.
    ''' </summary>
    Public Sub Print()
        bg.RunWorkerAsync(IDs)
    End Sub


    ''' <summary>
    ''' Runs on the worker thread. It builds one list of file paths: all PDFs first, then EDI
    ''' exports, then item exports, each path followed by ";". It sends a single email with all of
    ''' them to txtEmailAdress and then deletes those files. If no attachment type is selected, the
    ''' list stays empty.
    ''' </summary>
    Private Sub sendMail()
        Dim AttachementPDF As New Text.StringBuilder
        Dim AttachementEDI As New Text.StringBuilder
        Dim AttachementExportItems As New Text.StringBuilder
        Dim Attachement As New Text.StringBuilder
        Dim fileName As String

        For Each ID As String In Me.IDs

            ' Every attachment file name ends with "_" and the note number, so each note in the
            ' batch gets its own file.
            fileName = TSaver.LoadObject(Me, "InfoText1", "SV") & "_" & Warehouse.Vydejka.Cislo(CInt(ID))

            If PrintEmailAttachment1.SendPDF Or PrintEmailAttachment1.SendEDI Or PrintEmailAttachment1.SendItems Then

                If PrintEmailAttachment1.SendPDF Then
                    AttachementPDF.Append(Core.Printing.Print.CreatePDF(CType(Me.CboDokument.SelectedItem.DataValue, Integer), ID, "", "", "", "", Core.Printing.Enums.QryType.VydanaFaktura, fileName) & ";")
                End If

                If PrintEmailAttachment1.SendEDI Then
                    AttachementEDI.Append(EDI.Export.IxlezaNET.VydaneDoklady.ExportToIxlezaXML(CType(ID, Integer), True) & ";")
                End If

                If PrintEmailAttachment1.SendItems Then
                    AttachementExportItems.Append(Core.Printing.Print.CreateExportItems(CType(ID, Integer), Core.Printing.Print.ExportItemsType.Vydejky, PrintEmailAttachment1.SendItemsFormat, True, fileName) & ";")
                End If

            End If

        Next

        Attachement.Append(AttachementPDF)
        Attachement.Append(AttachementEDI)
        Attachement.Append(AttachementExportItems)
        ' This drops the trailing ";" when at least one attachment was added.
        If Attachement.Length > 0 Then
            Attachement.Remove(Attachement.Length - 1, 1)
        End If


        Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, Me.txtEmailAdress.Text, Core.Setting.SettingForPrint.Subject(PrintGroup), Core.Setting.SettingForPrint.EmailBody(PrintGroup), Attachement.ToString, False)

        ' Splitting the joined string recovers the paths. A failed delete is swallowed so the
        ' remaining files are still tried. An empty list splits into one empty string, which
        ' File.Exists rejects.
        Dim arrAttachments As String() = Attachement.ToString.Split(";"c)
        For Each attachement2 In arrAttachments
            Try
                If IO.File.Exists(attachement2) Then
                    IO.File.Delete(attachement2)
                End If
            Catch
            End Try
        Next

    End Sub


    Private Sub BtnTisk_Click(sender As System.Object, e As System.EventArgs) Handles BtnTisk.Click
        SetLayout(StavTisku.TiskSestavy)

        Me.Print()

    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only requests cancellation. The worker checks the flag before each note, so a note that is
    ''' already printing finishes first.
    ''' </summary>
    Private Sub BtnZrusitTisk_Click(sender As System.Object, e As System.EventArgs) Handles BtnZrusitTisk.Click
        SetLayout(StavTisku.TiskZrusen)
        Me.bg.CancelAsync()
    End Sub

    ''' <summary>
    ''' Previews only the first selected row, using the numeric ID parsed from its key with Val. Any
    ''' exception is shown as a message rather than raised.
    ''' </summary>
    Private Sub BtnNahled_Click(sender As System.Object, e As System.EventArgs) Handles BtnNahled.Click
        Try
            If Me.lstVydejky.SelectedItems.Count > 0 Then
                Call Core.Printing.Print.NahledTisk(
                CType(Me.CboDokument.SelectedItem.DataValue, Integer),
                CStr(Val(Me.lstVydejky.SelectedItems(0).Key)),
                "", "", "", "", Me.CboTiskarna.SelectedItem.DisplayText,
                Core.Printing.Enums.QryType.VydanaFaktura,
                "Výdejky : " & Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(CInt(Val(Me.lstVydejky.SelectedItems(0).Key))))
            Else
                Call UI.MsgboxTranslated("Pro zobrazení náhledu je nutné označit požadovanou fakturu v seznamu.", MsgBoxStyle.Exclamation, Nothing, "")
            End If
        Catch
            Call UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' PouzeEmail checks chkSendByEmail and shows the email button. PoNacteni clears both check
    ''' boxes and re-enables the print controls.
    ''' </summary>
    Private Sub chkPouzeEmaily_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPouzeEmaily.CheckedChanged
        If chkPouzeEmaily.Checked Then
            SetLayout(StavTisku.PouzeEmail)
        Else
            SetLayout(StavTisku.PoNacteni)
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once DoWork returns. This includes a cancel, because DoWork exits
    ''' without setting e.Cancel, and an exception, whose message is then shown.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        SetLayout(StavTisku.Dokonceno)
        If e.Error IsNot Nothing Then
            Call UI.MsgboxTranslated(e.Error.Message, MsgBoxStyle.Exclamation, Nothing, "")
        End If
    End Sub

    ''' <summary>
    ''' Message passed from DoWork to bg_ProgressChanged. A VydejkaID of -1 marks a report that
    ''' changes only the overall stage and percentage, not a row.
    ''' </summary>
    Public Class StateChangeInfo
        Private _VydejkaID As Int32 = -1
        Private _VydejkaStav As Tisk_Hromadny_Vydejky.StavTiskuVydejky = StavTiskuVydejky._NA
        Private _HotovoProcent As Integer = 0
        Private _Stav As StavTisku = StavTisku.Pripraven

        Public Property VydejkaID() As Int32
            Get
                Return Me._VydejkaID
            End Get
            Set(value As Int32)
                Me._VydejkaID = value
            End Set
        End Property

        Public Property VydejkaStav() As StavTiskuVydejky
            Get
                Return Me._VydejkaStav
            End Get
            Set(value As StavTiskuVydejky)
                Me._VydejkaStav = value
            End Set
        End Property


        Public Property HotovoProcent() As Integer
            Get
                Return Me._HotovoProcent
            End Get
            Set(value As Integer)
                Me._HotovoProcent = value
            End Set
        End Property


        Public Property Stav() As StavTisku
            Get
                Return Me._Stav
            End Get
            Set(value As StavTisku)
                Me._Stav = value
            End Set
        End Property

        Public Sub New(IDVydejka As Integer, IDStavVydejky As StavTiskuVydejky, HotovoProcent As Integer, Stav As StavTisku)
            VydejkaID = IDVydejka
            VydejkaStav = IDStavVydejky
            Me.HotovoProcent = HotovoProcent
            Me.Stav = Stav
        End Sub

    End Class

    ''' <summary>
    ''' In email-only mode it reports 50 percent, sends the mail, then reports 100 percent and
    ''' Dokonceno. Otherwise it prints the IDs in list order, reporting ProbihaTisk before and OK
    ''' after each one, and may then send the batch by email.
    ''' </summary>
    Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork

        If chkPouzeEmaily.Checked Then
            bg.ReportProgress(0, New StateChangeInfo(-1, Tisk_Hromadny_Vydejky.StavTiskuVydejky._NA, 50, StavTisku.OdesilaniEmailu))
            sendMail()
            bg.ReportProgress(0, New StateChangeInfo(-1, Tisk_Hromadny_Vydejky.StavTiskuVydejky._NA, 100, StavTisku.Dokonceno))
        Else
            Dim Celkem As Integer = IDs.Count
            Dim Indx As Integer = 0
            ' Delka is the number of items per percent, so Indx / Delka equals Indx * 100 /
            ' Celkem. With 3 IDs, Delka is 0.03 and the reports are 33, 67 and 100 after CInt
            ' rounding.
            Dim Delka As Double = Celkem / 100

            For Each ID As Integer In Me.IDs

                Indx += 1
                ' Once cancellation is pending, Exit Sub skips the remaining notes, the email and
                ' the final Dokonceno report.
                If Not bg.CancellationPending Then
                    bg.ReportProgress(0, New StateChangeInfo(ID, Tisk_Hromadny_Vydejky.StavTiskuVydejky.ProbihaTisk, CInt(Indx / Delka), StavTisku.Tisk))

                    Call Core.Printing.Print.Print(CType(Me.CboDokument.SelectedItem.DataValue, Integer), Translator.LocalizedString(989) & " TEST", CType(ID, String), "",
                        "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CType(Me.CboTiskarna.SelectedItem.DataValue, String), CType(nm_Kopie.Value, String), "", "", PrinterUseTCPServer.Default)

                    ' Order matters here: UlozitDoVydejkyAktualniStavPohledavekaBonusovychBodu
                    ' runs only while Tisknuto is still False, so the check must come before the
                    ' flag is set below.
                    If Not Warehouse.Vydejka.Tisknuto(ID) Then
                        Warehouse.Vydejka.UlozitDoVydejkyAktualniStavPohledavekaBonusovychBodu(ID)
                    End If
                    Warehouse.Vydejka.Tisknuto(ID) = True

                    bg.ReportProgress(0, New StateChangeInfo(ID, Tisk_Hromadny_Vydejky.StavTiskuVydejky.OK, CInt(Indx / Delka), StavTisku.Tisk))

                    ' Waits one second between notes, which also gives the cancel button a chance
                    ' between items.
                    System.Threading.Thread.Sleep(1000)

                Else
                    Exit Sub
                End If
            Next

            ' Email goes out only if the box is checked and the address is not blank. The progress
            ' bar jumps to 95 percent while it is sent.
            If chkSendByEmail.Checked And Trim(txtEmailAdress.Text & "") <> "" Then
                bg.ReportProgress(0, New StateChangeInfo(-1, Tisk_Hromadny_Vydejky.StavTiskuVydejky.Odesilani, 95, StavTisku.OdesilaniEmailu))
                sendMail()
            End If

            bg.ReportProgress(0, New StateChangeInfo(-1, Tisk_Hromadny_Vydejky.StavTiskuVydejky.OK, 100, StavTisku.Dokonceno))

        End If

    End Sub

    ''' <summary>
    ''' Raised on the UI thread, so touching controls here is allowed. The progress bar text becomes
    ''' the StavTisku name, for example "Tisk".
    ''' </summary>
    Private Sub bg_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bg.ProgressChanged
        Dim Info As StateChangeInfo = CType(e.UserState, StateChangeInfo)

        SetStavVydejky(Info.VydejkaID, Info.VydejkaStav)
        SetLayout(Info.Stav)
        Me.pbStavTisku.Value = Info.HotovoProcent
        Me.pbStavTisku.Text = Info.Stav.ToString
    End Sub


    Private Sub bg_Disposed(sender As Object, e As System.EventArgs) Handles bg.Disposed
        Me.bg.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the report settings for the document currently selected in the combo.
    ''' </summary>
    Private Sub CboDokument_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        Call Core.Printing.UI.EditReportSeting(CType(Me.CboDokument.SelectedItem.DataValue, Integer))
    End Sub


    ''' <summary>
    ''' Email-only start. It requires SendPDF, SendEDI or a SendItemsFormat of -1, plus a non-blank
    ''' address. The button is shown only in the PouzeEmail layout, where chkPouzeEmaily is checked,
    ''' so DoWork takes its email-only branch.
    ''' </summary>
    Private Sub BtnOdeslatEmail_Click(sender As System.Object, e As System.EventArgs) Handles BtnOdeslatEmail.Click
        If Me.PrintEmailAttachment1.SendPDF Or Me.PrintEmailAttachment1.SendEDI Or Me.PrintEmailAttachment1.SendItemsFormat = -1 Then
            If Trim(Me.txtEmailAdress.Text & "") <> "" Then
                SetLayout(StavTisku.OdesilaniEmailu)
                bg.RunWorkerAsync(IDs)
            Else
                Call UI.MsgboxTranslated("Je nutné vyplnit emailovou adresu.", MsgBoxStyle.Exclamation, Nothing, "")
            End If

        Else
            Call UI.MsgboxTranslated("Je nutné vybrat formát přílohy.", MsgBoxStyle.Exclamation, Nothing, "")
        End If
    End Sub

End Class
