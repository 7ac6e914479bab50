' A dialog for composing an email. It is filled from an existing message or from plain strings,
' offers a choice of sender accounts and manages a list of attachments. Sending happens in the
' FormClosing handler after OK is pressed. Sender items carry a key, -10 for the system account,
' -11 for the user's main account or another value for an additional account, and this key chooses
' the SMTP settings at send time. Each attachment item keeps its full path in Tag, and the
' message's attachment list is rebuilt from those tags. If validation or sending fails, the close
' is cancelled so the dialog stays open with its contents.
Imports System.Windows.Forms
Imports Core
Imports Ixleza.Controls.UI
Imports Core.NETCore.Communication.Email

Public Class frmSendEmail
    ''' <summary>
    ''' Both collections are keyed by the lowercased extension. ControlFileTypesCollection fills
    ''' them together, so an extension can have an icon in ImageList only after its file type info
    ''' has been stored.
    ''' </summary>
    Private FileTypes As New Collection
    Private ImageList As New Collection

    Public Sub New(Msg As EmailMessage)
        InitializeComponent()
        txtPrijemce.Text = Msg.Recipient
        txtKopie.Text = Msg.RecipientCopy
        txtPredmet.Text = Msg.Subject
        HtmlEditor1.DocumentHTML = Msg.Content
        ' Only this constructor loads attachments. The string constructor starts with an empty
        ' list.
        LoadAttachments(Msg.Attachments)
        LoadSendFrom()
        SetAttachButtonLayout()
    End Sub


    Public Sub New(SendTo As String, SendToCopy As String, Subject As String, Content As String)
        InitializeComponent()
        LoadSendFrom()
        txtPrijemce.Text = SendTo
        txtKopie.Text = SendToCopy
        txtPredmet.Text = Subject
        HtmlEditor1.DocumentHTML = Content
        SetAttachButtonLayout()
    End Sub

    Private Sub LoadSendFrom()

        Dim SystemSMTPSenderMail As String = Settings.System.Email.SMTPServerMailFrom
        ' An empty sender address is skipped, so no item is created for an unconfigured account.
        If SystemSMTPSenderMail.Length > 0 Then cboFrom.Items.Add(-10, SystemSMTPSenderMail)

        Dim UserSMTPSenderMail As String = Settings.User.Email.SMTPServerMailFrom(CurrentConnection.mdCurrent.User.ID)
        If UserSMTPSenderMail.Length > 0 Then cboFrom.Items.Add(-11, UserSMTPSenderMail)

        ' On send, any key other than -10 or -11 is passed to AdditionalEmailSMTPSetting.
        Dim Additionals As Dictionary(Of Integer, String) = Settings.User.Email.AdditionalsEmailInfo(CurrentConnection.mdCurrent.User.ID)
        If Additionals.Count > 0 Then
            For Each Color As KeyValuePair(Of Integer, String) In Additionals
                cboFrom.Items.Add(Color.Key, Color.Value)
            Next
        End If

        ' The first sender is preselected. With no senders the combo is disabled, and ValidateForm
        ' then stops the send because nothing is selected.
        If cboFrom.Items.Count > 0 Then
            cboFrom.SelectedIndex = 0
            cboFrom.Enabled = True
        Else
            cboFrom.Enabled = False
        End If
    End Sub

    Private Sub LoadAttachments(at As AttachmentList)
        lstAttachments.Items.Clear()
        ' The AttachmentList is read from index 1 here, while the send path walks the list items
        ' from index 0.
        For i As Integer = 1 To at.Count
            Dim itm As New Infragistics.Win.UltraWinListView.UltraListViewItem
            itm.Tag = at(i).FileFullPath
            itm.Value = at(i).FileName
            lstAttachments.Items.Add(itm)

            Dim Pripona As String
            ' The extension is the text after the last dot, so "a.PDF" gives "PDF". A name with no
            ' dot makes LastIndexOf return -1, so the whole name, for example "README", is used.
            Pripona = at(i).FileName.Substring(at(i).FileName.LastIndexOf(".") + 1)
            ControlFileTypesCollection(Pripona)
            ' The stored keys are lowercase, but VB Collection key lookup ignores case, so "PDF"
            ' still finds the "pdf" icon.
            If ImageList.Contains(Pripona) Then itm.Appearance.Image = ImageList(Pripona)
        Next
    End Sub

    Private Sub ControlFileTypesCollection(Pripona As String)
        ' Any error while looking up file type info or converting the icon is swallowed, and the
        ' item is simply shown without an icon. If FileTypes.Add succeeded before the error, later
        ' calls skip that extension.
        Try
            If Len(Pripona) > 0 Then
                If FileTypes.Contains(LCase(Pripona)) = False Then
                    FileTypes.Add(Core.IO.Files.FileTypeInfo.GetFileTypeInfo(Pripona), LCase(Pripona))
                    ImageList.Add(CType(FileTypes(LCase(Pripona)), Core.IO.Files.FileTypeInfo.FileType).Ikona_16_16.ToBitmap, LCase(Pripona))
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form already has a Dialogresult. This form is actualy closing.
    ''' </summary>
    Private Sub frmSendEmail_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Closing by Cancel or the window's close box leaves a DialogResult other than OK, so
        ' nothing is sent.
        If Me.Dialogresult = Windows.Forms.DialogResult.OK Then
            'User want to send this message
            If ValidateForm() Then
                'SENDING
                Dim SMTPSetting As Core.Settings.SMTPSetting

                ' DataValue is the key given to the item in LoadSendFrom, and it selects which
                ' SMTP settings are used.
                Select Case cboFrom.SelectedItem.DataValue
                    Case -10
                        'Send by system setting
                        SMTPSetting = Core.Settings.System.Email.SMTPSetting
                    Case -11
                        'Send by main user email
                        SMTPSetting = Core.Settings.User.Email.SMTPSetting(CurrentConnection.mdCurrent.User.ID)
                    Case Else
                        'Send by additional eamil
                        SMTPSetting = Core.Settings.User.Email.AdditionalEmailSMTPSetting(cboFrom.SelectedItem.DataValue)


                End Select

                Dim Msg As New EmailMessage(SMTPSetting, txtPrijemce.Text, txtPredmet.Text, HtmlEditor1.DocumentHTML)
                Msg.RecipientCopy = txtKopie.Text
                Dim atList As New AttachmentList
                ' Each Tag holds the full path stored when the item was added, either from the
                ' original message or from the file dialog.
                For i As Integer = 0 To lstAttachments.Items.Count - 1
                    atList.Add(New AttachmentItem(lstAttachments.Items(i).Tag))
                Next
                Msg.Attachments = atList

                ' Cancelling the close on failure keeps the recipient, subject, body and
                ' attachments, so the user can try again.
                If Core.NETCore.Communication.Email.Email.SendMessage(Msg) = False Then
                    e.Cancel = True
                    MsgboxTranslated("Zprávu se nepodařilo odeslat.", MsgBoxStyle.Exclamation, Nothing, "")
                End If

            Else
                'Datas is not valid
                e.Cancel = True
            End If

        End If

    End Sub

    Private Function ValidateForm() As Boolean
        ' Only the sender is checked here. Recipient and subject are passed on unchecked.
        If cboFrom.SelectedItem Is Nothing Then
            MsgboxTranslated("Není nastaven žádný odesílatel.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        Return True
    End Function

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    Dim fDialog As New OpenFileDialog
                    fDialog.Multiselect = True
                    If fDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Each chosen file becomes a list item, with the same extension and icon
                        ' handling as LoadAttachments.
                        For Each fnc As String In fDialog.FileNames
                            Dim atchItem As New AttachmentItem(fnc)
                            Dim itm As New Infragistics.Win.UltraWinListView.UltraListViewItem
                            itm.Tag = atchItem.FileFullPath
                            itm.Value = atchItem.FileName
                            lstAttachments.Items.Add(itm)
                            Dim Pripona As String
                            Pripona = atchItem.FileName.Substring(atchItem.FileName.LastIndexOf(".") + 1)
                            ControlFileTypesCollection(Pripona)
                            If ImageList.Contains(Pripona) Then itm.Appearance.Image = ImageList(Pripona)

                        Next
                    End If


                Case "Delete"
                    ' The selection is copied to an array first, so removing items does not change
                    ' the collection being enumerated.
                    For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In lstAttachments.SelectedItems.Cast(Of Infragistics.Win.UltraWinListView.UltraListViewItem)().ToArray()
                        lstAttachments.Items.Remove(item)
                    Next
                    SetAttachButtonLayout()
            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub


    Private Sub SetAttachButtonLayout()
        ' Delete is enabled only while an attachment is selected. This runs at construction, after
        ' deletion and on each selection change.
        If lstAttachments.SelectedItems.Count = 0 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub lstAttachments_ItemDoubleClick(sender As Object, e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles lstAttachments.ItemDoubleClick
        Try
            If e.Item IsNot Nothing Then
                ' Tag is the file's full path, so Process.Start opens it with the program
                ' associated with its type.
                Process.Start(e.Item.Tag)
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub lstAttachments_ItemSelectionChanged(sender As Object, e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstAttachments.ItemSelectionChanged
        SetAttachButtonLayout()
    End Sub
End Class
