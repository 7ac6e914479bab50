' Prints, previews or emails a list of order items for a date range, either for all partners or
' for one partner contact. When the form is built, Nacist fills the document and printer lists,
' choosing the document list by whether a contact id was given. SetTlacitka then enables controls
' to match the two check boxes, and both check-box handlers rerun it. Print, the preview button
' and the settings button all read the selected document's DataValue and the two date pickers. A
' set contact id goes into the query as text, and an empty string is passed otherwise.
Imports Ixleza.Controls

Public Class Tisk_Objednavka_Seznam
    ''' <summary>
    ''' Reads and writes the start picker directly, so a caller can preset the range before the form
    ''' is shown.
    ''' </summary>
    Property DatumOd As Date
        Get
            Return DT_Od.Value
        End Get
        Set(ByVal value As Date)
            DT_Od.Value = value
        End Set
    End Property
    Property DatumDo As Date
        Get
            Return DT_Do.Value
        End Get
        Set(ByVal value As Date)
            DT_Do.Value = value
        End Set
    End Property

    ''' <summary>
    ''' -1 means no partner. Every branch tests iIDKontakt &lt; 1, so 0 and other non-positive
    ''' values also mean the all-partners mode.
    ''' </summary>
    Dim iIDKontakt As Integer = -1
    Dim iTitle As String = "Tisk položek objednávek"

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Nacist()
    End Sub


    ''' <summary>
    ''' The id is stored before SetTitle and Nacist run, because both branch on it.
    ''' </summary>
    Sub New(IDKontakt As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        iIDKontakt = IDKontakt
        SetTitle()
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            ' Partner mode loads a different set of available documents into CboDokument.
            If iIDKontakt < 1 Then
                Core.Printing.UI.GetList_AvailableDocs(Core.Enums.FullSolutionName.Objednávky_Seznam, CboDokument, 0, False)
            Else
                Core.Printing.UI.GetList_AvailableDocs(Core.Enums.FullSolutionName.Objednávky_Seznam_Partner, CboDokument, 0, False)
            End If

            Application.DoEvents()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' If no document is selected or its stored print setting cannot be read, the first call
        ' throws. The fallback then fills the printer list without the stored printer argument.
        Try
            Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)
            Application.DoEvents()
        Catch
            Core.Printing.UI.GetList_Printers(CboTiskarna)
            Application.DoEvents()
        End Try
        ' Runs after the lists are filled, so the controls start out enabled according to the
        ' check boxes' initial state.
        SetTlacitka()
    End Sub

    Public Sub Print()
        ' Printing and emailing are independent: when ChkNetiskDoklad is checked, only the email
        ' part below can run.
        If ChkNetiskDoklad.Checked = False Then
            If iIDKontakt < 1 Then
                ' The dates are sent as text that covers whole days. Picking the first and the
                ' last day of a month gives 00:00:00 on the first day and 23:59:59 on the last, so
                ' the whole final day is included.
                Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Objednávka seznam", Format(DT_Od.Value, "yyyy-MM-dd").ToString & " 00:00:00", Format(DT_Do.Value, "yyyy-MM-dd").ToString & " 23:59:59", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.Default)
            Else
                Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Objednávka seznam", Format(DT_Od.Value, "yyyy-MM-dd").ToString & " 00:00:00", Format(DT_Do.Value, "yyyy-MM-dd").ToString & " 23:59:59", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, iIDKontakt.ToString, "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.Default)
            End If
        End If
        ' Mail is sent only when the box is checked and the trimmed address is not blank.
        ' Appending "" turns a Nothing text into an empty string before Trim.
        If chkSendByEmail.Checked = True And Trim(txtEmailAdress.Text & "") <> "" Then
            Dim FilePDF As String = ""
            If iIDKontakt < 1 Then
                FilePDF = Core.Printing.Print.CreatePDF(CboDokument.SelectedItem.DataValue, Format(DT_Od.Value, "yyyy-MM-dd").ToString & " 00:00:00", Format(DT_Do.Value, "yyyy-MM-dd").ToString & " 23:59:59", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, "", "", Core.Printing.Enums.QryType.JinyTyp, "Seznam")
            Else
                FilePDF = Core.Printing.Print.CreatePDF(CboDokument.SelectedItem.DataValue, Format(DT_Od.Value, "yyyy-MM-dd").ToString & " 00:00:00", Format(DT_Do.Value, "yyyy-MM-dd").ToString & " 23:59:59", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, iIDKontakt.ToString, "", Core.Printing.Enums.QryType.JinyTyp, "Seznam")
            End If
            ' The generated PDF is attached to the mail and then deleted. A failed delete is
            ' ignored, so it cannot raise an error after the mail has been sent.
            Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, txtEmailAdress.Text, "Seznam objednávek", "Seznam objednávek", FilePDF, False)
            Try
                If System.IO.File.Exists(FilePDF) = True Then
                    System.IO.File.Delete(FilePDF)
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub SetTlacitka()
        If chkSendByEmail.Checked = True Then
            txtEmailAdress.Enabled = True
        Else
            txtEmailAdress.Enabled = False
        End If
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
        ' The print button is disabled only when there is nothing to do, that is, when printing is
        ' switched off and email is not selected.
        If chkSendByEmail.Checked = False And ChkNetiskDoklad.Checked = True Then
            btnPrint.Enabled = False
        Else
            btnPrint.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The caption and the window text always show the same title, which depends on the mode.
    ''' </summary>
    Private Sub SetTitle()
        If iIDKontakt < 1 Then
            iTitle = "Tisk položek objednávek"
        Else
            iTitle = "Tisk položek objednávek partnera"
        End If
        IxlezaCaption1.Caption = iTitle
        Me.Text = iTitle
    End Sub


    Private Sub ChkNetiskDoklad_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkNetiskDoklad.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkSendByEmail_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSendByEmail.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        Try
            Print()
        Catch
            ' Reports any exception from Print, whether it came from printing, PDF creation or
            ' sending, without closing the form.
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub BtnNahled_Click(sender As System.Object, e As System.EventArgs) Handles BtnNahled.Click
        Try
            If iIDKontakt < 1 Then
                Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Format(DT_Od.Value, "yyyy-MM-dd").ToString & " 00:00:00", Format(DT_Do.Value, "yyyy-MM-dd").ToString & " 23:59:59", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, "", "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Doklad, "Objednávka seznam")
            Else
                Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, Format(DT_Od.Value, "yyyy-MM-dd").ToString & " 00:00:00", Format(DT_Do.Value, "yyyy-MM-dd").ToString & " 23:59:59", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, iIDKontakt.ToString, "", CboTiskarna.SelectedItem.DisplayText, Core.Printing.Enums.QryType.Doklad, "Objednávka seznam")
            End If

        Catch
            ' Preview errors are shown to the user, as btnPrint_Click shows those of Print.
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub CboDokument_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        ' Only the editor button keyed "Set" opens the report settings, and they are for the
        ' currently selected document.
        If e.Button.Key = "Set" Then
            Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
        End If
    End Sub

End Class
