''' <summary>
''' Shows a dialog for printing the record whose ID is passed to the constructor and, optionally,
''' emailing it to that record's supplier as a PDF. The constructor runs Nacist, which resolves the
''' supplier ID, fills the report and printer combos, and pre-fills the email address. The control
''' handlers keep copies, printer and enabled states in step with the chosen report and checkboxes.
''' Print and email happen only in FormClosing when DialogResult is OK, so BtnTisk just sets that
''' result and closes. iIDSoupis and iIDDodavatel are set once at construction and read by every
''' later step.
''' </summary>
Public Class Tisk_Soupis

    ''' <summary>
    ''' Group 750 selects which documents are listed and which email subject and body are used; the
    ''' constructor assigns it again.
    ''' </summary>
    Public PrintGroup As Integer = 750
    Dim iIDSoupis As Integer = -1
    ''' <summary>
    ''' Stays -1 until Nacist looks it up from iIDSoupis.
    ''' </summary>
    Dim iIDDodavatel As Integer = -1

    Public Sub New(ByVal IDSoupis As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        PrintGroup = 750
        iIDSoupis = IDSoupis
        ' Must follow InitializeComponent, because Nacist fills controls that must already exist.
        Nacist()
        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Nacist()
        Try
            ' The supplier ID feeds both the partner's default purchase report below and the
            ' partner's emailing settings.
            iIDDodavatel = Core.NETCore.ZpetneListy.SoupisyDodavateli.DodavatelID(iIDSoupis)

            Application.DoEvents()

            ' Fills CboDokument with the print group's documents, passing the base report ID for
            ' this document type and the partner's default purchase report.
            Core.Printing.UI.GetList_AvailableDocs2(PrintGroup, CboDokument, _
                                               Core.NETCore.Documents.Settings.Printing.IDBaseReport( _
                                                                       Core.NETCore.Doklady.Vydane.Enums. _
                                                                        VychoziTiskopisy.Tisk_Zpětného_listu_Rekl _
                                                                            ), Core.NETCore.Partneri.Partner.DefaultPrintReportForGroup( _
                                                                            iIDDodavatel, _
                                                                            Core.NETCore.Partneri.Partner.DefaultReportGroup.Purchase))

            ' If no document is selected, SelectedItem is Nothing and this throws, so the catch
            ' lists printers with an empty preferred printer instead.
            Try

                Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer, Core.Enums.PrinterUseTCPServer.Default)
                Application.DoEvents()
            Catch
                Core.Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.Default)
                Application.DoEvents()
            End Try

            Dim partner As Core.NETCore.Partneri.Email.EmailingSettings = Core.NETCore.Partneri.Email.GetPartnerEmailingSettings(iIDDodavatel)

            ' Recipients come from the partner's DodaciListy email settings.
            txtEmailAdress.Text = partner.DodaciListy.EmailRecipients
            txtEmailAdress.Enabled = True


            ' A whitespace-only address leaves the checkbox unchecked.
            If Trim(txtEmailAdress.Text).Length > 0 Then
                chkSendByEmail.Checked = True
            End If


            ' The global setting overrides the partner's address: when sending is not allowed, the
            ' email controls are unchecked and locked.
            If Core.Setting.SettingForPrint.AllowSendDocumentsViaEmail Then
                txtEmailAdress.Enabled = True
            Else
                txtEmailAdress.Enabled = False
                chkSendByEmail.Checked = False
                chkSendByEmail.Enabled = False
            End If


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            SetTlacitka()
        End Try


    End Sub

    Public Sub Print()
        ' Printing can be skipped while email still goes out below.
        If ChkNetiskDoklad.Checked = False Then
            Core.Printing.Print.Print( _
                                  CboDokument.SelectedItem.DataValue, _
                                  "Výdejka", _
                                  iIDSoupis, _
                                  "", "", "", "", _
                                  Core.CurrentConnection.mdCurrent.User.UserName, _
                                  CboTiskarna.SelectedItem.DataValue, _
                                  nm_Kopie.Value, _
                                  "", "", _
                                  Core.Enums.PrinterUseTCPServer.Default)
        End If


        ' The address must be non-blank after trimming; appending "" turns a Nothing Text into an
        ' empty string.
        If chkSendByEmail.Checked = True And CStr(Trim(txtEmailAdress.Text & "")) <> "" Then


            Dim PDFADRESA As String = ""

            ' Returns the path of the generated PDF, which is then attached to the mail. The query
            ' type here differs from the one used by the preview.
            PDFADRESA = Core.Printing.Print.CreatePDF(CboDokument.SelectedItem.DataValue, _
                                                    iIDSoupis, "", "", "", "", _
                                                    Core.Printing.Enums.QryType.ZpetneListyDodavatelumPoList, _
                                                    "Soupis " & iIDSoupis)


            Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, _
                                  txtEmailAdress.Text, _
                                  Core.Setting.SettingForPrint.Subject(PrintGroup), _
                                  Core.Setting.SettingForPrint.EmailBody(PrintGroup), _
                                  PDFADRESA, _
                                  False)
            ' The PDF is removed after sending; any deletion error is ignored.
            Try
                If System.IO.File.Exists(PDFADRESA) = True Then
                    System.IO.File.Delete(PDFADRESA)
                End If
            Catch : End Try
        End If
    End Sub
    ''' <summary>
    ''' No printing here; FormClosing calls Print because DialogResult is OK.
    ''' </summary>
    Private Sub BtnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CboDokument_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        If e.Button.Key = "Set" Then
            Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
        End If
    End Sub
    ''' <summary>
    ''' Copies and printer follow the chosen document's saved settings. Errors, such as having no
    ''' selection, are swallowed.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDokument.ValueChanged
        Try

            With Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue)
                nm_Kopie.Value = .Copies

                Set_Printer(.Printer)

            End With
        Catch : End Try

    End Sub
    ''' <summary>
    ''' Selects the first item whose display text exactly equals Printer; with no match, the current
    ''' selection stays.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Try
            Dim I As Integer
            For I = 0 To CboTiskarna.Items.Count - 1
                If CStr(CboTiskarna.Items(I).DisplayText) = Printer Then
                    CboTiskarna.SelectedIndex = I
                    Exit Sub
                End If

            Next I
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Keeps the address box enabled only while email sending is checked.
    ''' </summary>
    Private Sub SetTlacitka()
        If chkSendByEmail.Checked = True Then
            txtEmailAdress.Enabled = True
        Else
            txtEmailAdress.Enabled = False
        End If

    End Sub

    Private Sub BtnNahled_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, _
                                                  Val(iIDSoupis), "", "", "", "", _
                                                  CboTiskarna.SelectedItem.DisplayText, _
                                                  Core.Printing.Enums.QryType.ZpetneListyDodavatelum, _
                                                  "Soupis : " & iIDSoupis)


        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")

        End Try
    End Sub

    ''' <summary>
    ''' Only print controls are toggled; the email controls remain as they are.
    ''' </summary>
    Private Sub ChkNetiskDoklad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNetiskDoklad.CheckedChanged
        If ChkNetiskDoklad.Checked = True Then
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

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkSendByEmail_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendByEmail.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Any close with DialogResult OK triggers printing and email; BtnStorno sets Cancel, so
    ''' nothing is sent.
    ''' </summary>
    Private Sub Tisk_Soupis_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Print()
        End If
    End Sub
End Class
