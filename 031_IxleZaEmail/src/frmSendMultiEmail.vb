' Composes one HTML email and sends a separate copy to each checked recipient in a list built from
' partner contacts, optionally followed by an admin copy that lists all recipients. The real
' sending runs in FormClosing when the dialog result is OK: the sender combo's key picks the SMTP
' settings, and the attachment list is rebuilt for each message from list item tags. A failed send
' cancels the close, and recipients already reached are unchecked, so confirming again sends only
' to those still checked. Attachment icons come from two extension-keyed collections that
' LoadAttachments and the toolbar Add handler share. SetButtonLayout recomputes which recipients
' are shown and checked whenever a filter option changes.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinToolbars
Imports EmailFrom = Core.NETCore.Communication.Email
Public Class frmSendMultiEmail
    ''' <summary>
    ''' FileTypes caches type info per lower-cased extension, and ImageList holds the matching 16x16
    ''' bitmap under the same key, so each extension is resolved only once per form instance.
    ''' </summary>
    Private FileTypes As New Collection
    Private ImageList As New Collection

    ''' <summary>
    ''' Fills only the sender combo; recipients, subject, body and attachments stay empty.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        LoadSendFrom()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Builds the recipient list from the sorted list's values, so rows appear in key order, and
    ''' every row starts checked.
    ''' </summary>
    Public Sub New(ByVal Msg As EmailFrom.EmailMessage, ByVal ListOfRecipients As SortedList(Of String, Core.NETCore.Partneri.PartnerContactInfo))
        InitializeComponent()


        ' The three named appearances are registered first because rows and sub-items below look
        ' them up by key.
        Dim BaseAppearance As New Appearance("APBase")
        BaseAppearance.Image = My.Resources.ContactCard_16
        lstPrijemci.Appearances.Add(BaseAppearance)

        Dim CheckedAppearance As New Appearance("APOn")
        CheckedAppearance.Image = My.Resources.check_active_16
        lstPrijemci.Appearances.Add(CheckedAppearance)

        Dim UchedCheckedAppearance As New Appearance("APOff")
        UchedCheckedAppearance.Image = My.Resources.check_inactive_16_b
        lstPrijemci.Appearances.Add(UchedCheckedAppearance)

        lstPrijemci.Items.Clear()

        For Each pc As Core.NETCore.Partneri.PartnerContactInfo In ListOfRecipients.Values
            Dim item As New UltraListViewItem
            ' Value holds the contact content, which FormClosing uses as the recipient address;
            ' Tag keeps the whole contact for category filtering and the partner lookup.
            item.Value = pc.Content
            item.Tag = pc
            item.CheckState = CheckState.Checked

            item.Appearance = lstPrijemci.Appearances("APBase")
            lstPrijemci.Items.Add(item)
            ' The sub-item keys must match the list's columns; each category column shows the
            ' active check image when its flag is set and the inactive one otherwise.
            item.SubItems("TypA").Appearance = IIf(pc.IsAdministrative, lstPrijemci.Appearances("APOn"), lstPrijemci.Appearances("APOff"))
            item.SubItems("TypT").Appearance = IIf(pc.IsTechnical, lstPrijemci.Appearances("APOn"), lstPrijemci.Appearances("APOff"))
            item.SubItems("TypO").Appearance = IIf(pc.IsBussiness, lstPrijemci.Appearances("APOn"), lstPrijemci.Appearances("APOff"))
        Next

        txtPredmet.Text = Msg.Subject
        HtmlEditor1.DocumentHTML = Msg.Content
        LoadAttachments(Msg.Attachments)
        LoadSendFrom()
        ' No attachment is selected yet, so this disables the Delete tool.
        SetAttachButtonLayout()
    End Sub

    ''' <summary>
    ''' Keys identify the sender: "-10" is the system address, "-11" the user's own address, and
    ''' additional addresses use their integer ID; the send handlers switch on these keys to pick
    ''' SMTP settings.
    ''' </summary>
    Private Sub LoadSendFrom()
        With cboFrom
            Dim tmp As String = Core.Settings.System.Email.SMTPServerMailFrom
            If tmp.Length > 0 Then
                .Items.Add("-10", tmp)
            End If

            ' The admin copy checkbox depends on the user's own address because the admin copy is
            ' sent to that address.
            tmp = Core.Settings.User.Email.SMTPServerMailFrom(Core.CurrentConnection.mdCurrent.User.ID)
            If tmp.Length > 0 Then
                .Items.Add("-11", tmp)
                chkAdminCopy.Checked = True
                chkAdminCopy.Enabled = True
            Else
                chkAdminCopy.Checked = False
                chkAdminCopy.Enabled = False
            End If
            Dim dict As Dictionary(Of Integer, String) = Core.Settings.User.Email.AdditionalsEmailInfo(Core.CurrentConnection.mdCurrent.User.ID)
            If dict.Count > 0 Then
                For Each pair As KeyValuePair(Of Integer, String) In dict
                    .Items.Add(pair.Key, pair.Value)
                Next
            End If
            ' Index 0 is the first entry added; for example, with no system address and a user
            ' address set, "-11" is selected.
            If .Items.Count > 0 Then
                .SelectedIndex = 0
                .Enabled = True
            Else
                .Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' The attachment list is indexed from 1 to Count here; each row keeps the full path in Tag and
    ''' the file name in Value.
    ''' </summary>
    Private Sub LoadAttachments(ByVal at As EmailFrom.AttachmentList)
        lstAttachments.Items.Clear()
        For i As Integer = 1 To at.Count
            Dim item As New UltraListViewItem
            item.Tag = at(i).FileFullPath
            item.Value = at(i).FileName
            lstAttachments.Items.Add(item)

            ' The extension is the text after the last dot, e.g. "report.pdf" gives "pdf"; with no
            ' dot LastIndexOf returns -1, so the whole name, such as "README", is used.
            Dim Pripona As String = at(i).FileName.Substring(at(i).FileName.LastIndexOf(".") + 1)
            ControlFileTypesCollection(Pripona)

            If ImageList.Contains(Pripona) Then
                item.Appearance.Image = ImageList.Item(Pripona)
            End If
        Next
    End Sub

    ''' <summary>
    ''' An empty extension, as from "file.", is skipped; exceptions are swallowed so an unknown type
    ''' leaves the row without an icon, and if the bitmap step throws after the type was added, that
    ''' extension stays in FileTypes without an image and is not retried.
    ''' </summary>
    Private Sub ControlFileTypesCollection(ByVal Pripona As String)
        Try
            If Len(Pripona) > 0 Then
                If Not FileTypes.Contains(LCase(Pripona)) Then
                    FileTypes.Add(Core.IO.Files.FileTypeInfo.GetFileTypeInfo(Pripona), LCase(Pripona))
                    ImageList.Add(CType(FileTypes(LCase(Pripona)), Core.IO.Files.FileTypeInfo.FileType).Ikona_16_16.ToBitmap, LCase(Pripona))
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both buttons only set the result and close; sending happens in FormClosing, so closing with
    ''' OK is what triggers it.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmSendEmail_FormClosing(ByVal sender As Object, ByVal e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The form is disabled while sending to block input, and Sent gathers the rows delivered
        ' successfully.
        Me.Enabled = False
        Dim Sent As New List(Of UltraListViewItem)
        Try
            If Me.DialogResult = Windows.Forms.DialogResult.OK Then
                If ValidateForm() Then
                    Dim Cancel As Boolean

                    Dim SMTPSetting As Core.Settings.SMTPSetting
                    ' The selected combo key decides which SMTP settings every message in this run
                    ' uses.
                    Select Case cboFrom.SelectedItem.DataValue
                        Case "-10"
                            SMTPSetting = Core.Settings.System.Email.SMTPSetting
                        Case "-11"
                            SMTPSetting = Core.Settings.User.Email.SMTPSetting(Core.CurrentConnection.mdCurrent.User.ID)
                        Case Else
                            SMTPSetting = Core.Settings.User.Email.AdditionalEmailSMTPSetting(CInt(cboFrom.SelectedItem.DataValue))
                    End Select

                    Cancel = False
                    ' CheckedItems stays stable during the loop because rows are unchecked only in
                    ' Finally; Cancel is checked after each progress report, so stopping ends the
                    ' loop before the next message.
                    For i As Integer = 0 To lstPrijemci.CheckedItems.Count - 1
                        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(lstPrijemci.CheckedItems.Count, i, "Odesílání emailu...", Cancel, True)
                        If Cancel Then Exit For
                        Dim Contact As Core.NETCore.Partneri.PartnerContactInfo = CType(lstPrijemci.CheckedItems(i).Tag, Core.NETCore.Partneri.PartnerContactInfo)
                        ' The [OSLOVENI] placeholder is replaced per recipient with the name of
                        ' the contact's partner; the admin copy and the test email keep the body
                        ' as written.
                        Dim Msg As New EmailFrom.EmailMessage(SMTPSetting, lstPrijemci.CheckedItems(i).Value, txtPredmet.Text, Me.HtmlEditor1.DocumentHTML.Replace("[OSLOVENI]", Core.NETCore.Partneri.Partner.Nazev(Contact.IDPartner)))
                        Dim AttachmentList As New EmailFrom.AttachmentList
                        For AtFile As Integer = 0 To lstAttachments.Items.Count - 1
                            AttachmentList.Add(New EmailFrom.AttachmentItem(CType(lstAttachments.Items(AtFile).Tag, String)))
                        Next
                        Msg.Attachments = AttachmentList

                        ' A failure keeps the form open but does not stop the loop, so the
                        ' remaining recipients are still tried.
                        If Not EmailFrom.Email.SendMessage(Msg) Then
                            e.Cancel = True
                            Ixleza.Controls.UI.MsgboxTranslated("Zprávu příjemci: " & lstPrijemci.CheckedItems(i).Value & " se nepodařilo odeslat.", MsgBoxStyle.Exclamation)
                        Else
                            Sent.Add(lstPrijemci.CheckedItems(i))
                        End If
                        ' A CRM session is logged for every recipient attempted, including failed
                        ' ones, with the body passed through CorrectSQLString with a limit of
                        ' 4000.
                        Core.NETCore.CRM.UI.AddSession(Contact.IDPartner, 1, Core.NETCore.GlobalEnums.Priority.Undefined, "Email :" & txtPredmet.Text, Core.NETCore.Database.CorrectSQLString(Me.HtmlEditor1.DocumentHTML, 4000))
                    Next i

                    ' The admin copy lists every row still checked, whether its send succeeded or
                    ' failed, and goes to the user's own address with the chosen SMTP settings.
                    If chkAdminCopy.Checked Then
                        Dim AdminInfo As String = "Admin info ----------------------------------------------------------------------------------- " & vbCrLf
                        For Addr As Integer = 0 To lstPrijemci.CheckedItems.Count - 1
                            AdminInfo &= vbCrLf & lstPrijemci.CheckedItems(Addr).Value
                        Next
                        Dim Msg As New EmailFrom.EmailMessage(SMTPSetting, Core.Settings.User.Email.SMTPServerMailFrom(Core.CurrentConnection.mdCurrent.User.ID), txtPredmet.Text, Me.HtmlEditor1.DocumentHTML & vbCrLf & AdminInfo)
                        Dim AttachmentList As New EmailFrom.AttachmentList
                        For AtFile As Integer = 0 To lstAttachments.Items.Count - 1
                            AttachmentList.Add(New EmailFrom.AttachmentItem(CType(lstAttachments.Items(AtFile).Tag, String)))
                        Next
                        Msg.Attachments = AttachmentList

                        If Not EmailFrom.Email.SendMessage(Msg) Then
                            e.Cancel = True
                            Ixleza.Controls.UI.MsgboxTranslated("ADMIN zprávu se nepodařilo odeslat.", MsgBoxStyle.Exclamation)
                        End If
                    End If
                    Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
                Else
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            ' Any exception keeps the form open and is passed to the shared error handler.
            e.Cancel = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs even after failures, so rows already sent are unchecked and a second OK sends
            ' only to rows still checked.
            For Each SentItem As UltraListViewItem In Sent
                SentItem.CheckState = CheckState.Unchecked
            Next
            Me.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Returns True for every input, so sending always proceeds.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Return True

    End Function

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Add builds rows the same way as LoadAttachments; Delete copies the selection first,
            ' because removing rows while enumerating SelectedItems would change the collection
            ' being iterated.
            Select Case e.Tool.Key
                Case "Add"
                    Dim FDlg As New OpenFileDialog
                    FDlg.Multiselect = True
                    If FDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                        For Each file As String In FDlg.FileNames
                            Dim poloz As New EmailFrom.AttachmentItem(file)

                            Dim item As New UltraListViewItem
                            item.Tag = poloz.FileFullPath
                            item.Value = poloz.FileName
                            lstAttachments.Items.Add(item)

                            Dim Pripona As String = poloz.FileName.Substring(poloz.FileName.LastIndexOf(".") + 1)
                            ControlFileTypesCollection(Pripona)

                            If ImageList.Contains(Pripona) Then
                                item.Appearance.Image = ImageList.Item(Pripona)
                            End If
                        Next
                    End If
                Case "Delete"
                    Dim Selected As New List(Of UltraListViewItem)
                    For Each item As UltraListViewItem In lstAttachments.SelectedItems
                        Selected.Add(item)
                    Next
                    For Each item As UltraListViewItem In Selected
                        lstAttachments.Items.Remove(item)
                    Next
                    ' Recomputes the Delete tool's state after the selection changes.
                    SetAttachButtonLayout()
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub SetAttachButtonLayout()
        If lstAttachments.SelectedItems.Count = 0 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub
    Private Sub lstAttachments_ItemDoubleClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstAttachments.ItemDoubleClick
        Try
            If Not e.Item Is Nothing Then
                ' Opens the attachment's full path with the application associated with the file.
                System.Diagnostics.Process.Start(e.Item.Tag)
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub lstAttachments_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstAttachments.ItemSelectionChanged
        SetAttachButtonLayout()
    End Sub

    Private Sub lstAttachments_ItemActivated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstAttachments.ItemActivated

    End Sub

    ''' <summary>
    ''' Either option changing alters the filter, so both handlers call SetButtonLayout.
    ''' </summary>
    Private Sub OptVsechny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptVsechny.CheckedChanged
        SetButtonLayout()
    End Sub
    ''' <summary>
    ''' Category checkboxes are enabled only in "selected" mode; this step overwrites any manual
    ''' checking, and BeginUpdate/EndUpdate batch the redraw.
    ''' </summary>
    Private Sub SetButtonLayout()
        chkObchodni.Enabled = OptVybrane.Checked
        chkTechnicke.Enabled = OptVybrane.Checked
        chkAdministrativni.Enabled = OptVybrane.Checked

        lstPrijemci.BeginUpdate()
        Dim tmpItem As UltraListViewItem
        ' "All" shows and checks every row.
        If OptVsechny.Checked Then
            For Each tmpItem In lstPrijemci.Items
                tmpItem.CheckState = CheckState.Checked
                tmpItem.Visible = True
            Next
        Else
            ' Each row starts hidden and unchecked, and any matching category turns it back on;
            ' for example, with only chkTechnicke ticked, a contact that is technical and business
            ' is shown, while a purely administrative one is hidden.
            For Each tmpItem In lstPrijemci.Items
                tmpItem.CheckState = CheckState.Unchecked
                tmpItem.Visible = False

                Dim pci As Core.NETCore.Partneri.PartnerContactInfo = CType(tmpItem.Tag, Core.NETCore.Partneri.PartnerContactInfo)

                If (chkAdministrativni.Checked And pci.IsAdministrative) Then
                    tmpItem.CheckState = CheckState.Checked
                    tmpItem.Visible = True
                End If

                If (chkObchodni.Checked And pci.IsBussiness) Then
                    tmpItem.CheckState = CheckState.Checked
                    tmpItem.Visible = True
                End If

                If (chkTechnicke.Checked And pci.IsTechnical) Then
                    tmpItem.CheckState = CheckState.Checked
                    tmpItem.Visible = True
                End If
            Next tmpItem
        End If
        lstPrijemci.EndUpdate()
    End Sub

    Private Sub OptVybrane_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptVybrane.CheckedChanged
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Each category checkbox re-applies the filter when it changes.
    ''' </summary>
    Private Sub chkObchodni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkObchodni.CheckedChanged
        SetButtonLayout()
    End Sub
    Private Sub chkAdministrativni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdministrativni.CheckedChanged
        SetButtonLayout()
    End Sub
    Private Sub chkTechnicke_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTechnicke.CheckedChanged
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Sends one message to the address in txtTestEmail with the same SMTP choice and attachments;
    ''' it does not log CRM sessions or uncheck rows.
    ''' </summary>
    Private Sub btnSendTestEmail_Click(sender As Object, e As EventArgs) Handles btnSendTestEmail.Click
        Me.Enabled = False
        Try
            Dim SMTPSetting As Core.Settings.SMTPSetting
            Select Case cboFrom.SelectedItem.DataValue
                Case "-10"
                    SMTPSetting = Core.Settings.System.Email.SMTPSetting
                Case "-11"
                    SMTPSetting = Core.Settings.User.Email.SMTPSetting(Core.CurrentConnection.mdCurrent.User.ID)
                Case Else
                    SMTPSetting = Core.Settings.User.Email.AdditionalEmailSMTPSetting(CInt(cboFrom.SelectedItem.DataValue))
            End Select

            ' The body is sent unchanged, so any [OSLOVENI] placeholder arrives literally.
            Dim Msg As New Core.NETCore.Communication.Email.EmailMessage(SMTPSetting, txtTestEmail.Text, txtPredmet.Text, Me.HtmlEditor1.DocumentHTML)
            Dim AttachmentList As New EmailFrom.AttachmentList
            For AtFile As Integer = 0 To lstAttachments.Items.Count - 1
                AttachmentList.Add(New EmailFrom.AttachmentItem(CType(lstAttachments.Items(AtFile).Tag, String)))
            Next
            Msg.Attachments = AttachmentList

            If Not Core.NETCore.Communication.Email.Email.SendMessage(Msg) Then
                Ixleza.Controls.UI.MsgboxTranslated("Zprávu příjemci: " & txtTestEmail.Text & " se nepodařilo odeslat.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Me.Enabled = True
        End Try


    End Sub
End Class
