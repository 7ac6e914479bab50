' Shows a recipient picker for a project task's info email, with two groups in one checkbox list:
' the task partner's contact persons and the internal users. The constructor stores the task ID,
' and LoadForm fills both groups from the database with default check states. LoadForm then calls
' LoadRecipients, so any recipient choices saved for this task override those defaults. When the
' dialog closes with OK, at least one item must be checked; the check states can be saved, and the
' email goes to the checked addresses. The reset button deletes the saved choices and reloads the
' list.
Imports Ixleza.Controls
Imports Core.NETCore.Project
Imports Core.NETCore

Public Class frmConfirmEmailInfo

    ''' <summary>
    ''' ID must be assigned before LoadForm runs, because every query in the form filters on it.
    ''' </summary>
    Sub New(IDTask As Integer)
        ' Toto volání je vyžadováno návrhářem
        InitializeComponent()

        '' IDTask
        ID = IDTask

        '' Load form
        LoadForm()
    End Sub

    ''' <summary>
    ''' Clears items and groups first so it can run again from btnOriginal. BeginUpdate makes
    ''' IsUpdating true, which stops check states set during loading from triggering
    ''' lstUsers_ItemCheckStateChanged.
    ''' </summary>
    Private Sub LoadForm()
        Dim oCmd As New SqlClient.SqlCommand
        Dim oDR As SqlClient.SqlDataReader = Nothing

        Try

            '' LEAD PARTNER
            '' CONTACT
            lstUsers.Items.Clear()
            lstUsers.Groups.Clear()
            lstUsers.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
            lstUsers.BeginUpdate()

            lstUsers.Groups.Add("Partner", "Pověřené osoby partnera")
            lstUsers.Groups.Add("My", "Spolupracovníci")

            lstUsers.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty

            ' Partner contacts need a non-empty NPContactEmail. The display name joins prefix
            ' title, first name, surname and suffix title, and LTRIM removes the leading space
            ' when there is no prefix title. IsInTeam is 1 only when NPSendEmail is 1.
            oCmd.CommandText = "SELECT     " & _
                        "SYSTEM_Kontakty_Osoby.ID, " & _
                        "            LTRIM(ISNULL(SYSTEM_Kontakty_Osoby.TitulPred, N'') + N' ' + ISNULL(SYSTEM_Kontakty_Osoby.Jmeno,'') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.Prijmeni, '') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.TitulZa, '')) AS Jmeno, " & _
                        "            isnull(NPContactEmail,'') as Email ," & _
                        "            isnull(ID_Jazyk,-1) AS IDLanguage," & _
                        "  			CASE WHEN isnull(NPSendEmail,0) = 1 THEN 1 ELSE 0 END as IsInTeam" & _
                        " FROM       SYSTEM_Kontakty_Osoby with (nolock)" & _
                        " WHERE      ID_Kontakt = " & Core.NETCore.Project.Item.IDPartner(ID) & _
                        " AND isnull(NPContactEmail,'') != ''" & _
                        " ORDER BY	LTRIM(ISNULL(SYSTEM_Kontakty_Osoby.TitulPred, N'') + N' ' + ISNULL(SYSTEM_Kontakty_Osoby.Jmeno,'') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.Prijmeni, '') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.TitulZa, '')) "

            oCmd.Connection = Database.Connection
            oDR = oCmd.ExecuteReader
            Dim oUser As Infragistics.Win.UltraWinListView.UltraListViewItem
            While oDR.Read

                '' ID Řešení
                oUser = New Infragistics.Win.UltraWinListView.UltraListViewItem(oDR.Item("ID") & "__PARTNER")
                ' Keys combine the row ID with a source suffix, so a partner contact 7 and a user
                ' 7 become distinct keys. SaveRecipients stores these keys, and LoadRecipients
                ' looks them up.
                lstUsers.Items.Add(oUser)

                oUser.Value = oDR.Item("Jmeno")
                '' SubItems
                oUser.SubItems("email").Value = Trim(oDR.Item("Email") & "")
                ' A missing language arrives as -1 and an empty value gives Val 0, so anything not
                ' above zero falls back to TSaver.BasicLanguage. The uppercased enum name is
                ' shown.
                If Val(oDR.Item("IDLanguage") & "") > 0 Then
                    oUser.SubItems("Jazyk").Value = CType(Val(oDR.Item("IDLanguage") & ""), TSaver.Languages).ToString.ToUpper
                Else : oUser.SubItems("Jazyk").Value = CType(TSaver.BasicLanguage, TSaver.Languages).ToString.ToUpper
                End If

                '' Group
                oUser.Group = lstUsers.Groups("Partner")

                '' Vybrané příjemce
                If oDR.Item("IsInTeam") = 1 Then
                    ' Rows with IsInTeam 0 are left in the list's initial check state.
                    oUser.CheckState = CheckState.Checked
                End If
            End While
            ' The reader must be closed before the same command runs the second query on the
            ' shared connection.
            oDR.Close()

            '' PERSON IN CHARGE
            '' CONTACT
            oCmd.CommandText = "SELECT		UZIVATELE.ID, " & _
                        "			v_UZIVATELE_Jmeno.Uzivatel as Jmeno, " & _
                        "			isnull(UZIVATELE.Email,'') as Email, " & _
                        "			isnull(UZIVATELE.IDLanguage,-1) as  IDLanguage, " & _
                        "			CASE WHEN v_UZIVATELE_Jmeno.ID IN (select IDSupervisor from PROJECT_Items WHERE ID=" & Me.ID & " union select IDUserCreated from PROJECT_Items WHERE ID=" & Me.ID & " union select IDUserChanged from PROJECT_Items WHERE ID=" & Me.ID & " union select IDUser from PROJECT_Items_Team WHERE IDTaskItem=" & Me.ID & ") THEN 1 ELSE 0 END as IsInTeam" & _
                        " from		v_UZIVATELE_Jmeno  " & _
                        "			JOIN " & _
                        "			UZIVATELE ON UZIVATELE.ID = v_UZIVATELE_Jmeno.ID  " & _
                        " WHERE		v_UZIVATELE_Jmeno.Je_Archivovan=0 and v_UZIVATELE_Jmeno.Je_Uzivatel=1 AND isnull(UZIVATELE.Email,'') != ''" & _
                        " ORDER BY	v_UZIVATELE_Jmeno.Uzivatel "

            ' Internal users must be non-archived, flagged as users and have an email. IsInTeam is
            ' 1 when the user is this task's supervisor, creator or last changer, or is listed in
            ' PROJECT_Items_Team for it.
            oCmd.Connection = Database.Connection
            oDR = oCmd.ExecuteReader

            While oDR.Read

                '' ID Řešení
                oUser = New Infragistics.Win.UltraWinListView.UltraListViewItem(oDR.Item("ID") & "__USER")
                lstUsers.Items.Add(oUser)

                oUser.Value = oDR.Item("Jmeno")
                '' SubItems
                oUser.SubItems("email").Value = Trim(oDR.Item("Email") & "")
                If Val(oDR.Item("IDLanguage") & "") > 0 Then
                    oUser.SubItems("Jazyk").Value = CType(Val(oDR.Item("IDLanguage") & ""), TSaver.Languages).ToString.ToUpper
                Else : oUser.SubItems("Jazyk").Value = CType(TSaver.BasicLanguage, TSaver.Languages).ToString.ToUpper
                End If

                '' Group
                oUser.Group = lstUsers.Groups("My")

                '' Vybrané příjemce
                If oDR.Item("IsInTeam") = 1 Then
                    oUser.CheckState = CheckState.Checked
                End If
            End While
            oDR.Close()

            '' LOAD RECIPIENTS
            LoadRecipients()

        Catch ex As Exception
            ' On any error a message is shown. Finally still closes the reader and command and
            ' calls EndUpdate, so the list is not left in update mode.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            Database.Close(oDR, oCmd)
            lstUsers.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Only an OK result does any work. With nothing checked, the close is cancelled and the dialog
    ''' stays open. Recipients are saved before the email is sent, and a Cancel close saves and
    ''' sends nothing.
    ''' </summary>
    Private Sub frmConfirmEmailInfo_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If lstUsers.CheckedItems.Count = 0 Then
                MsgBox("Není vybrán žádný uživatel.", MsgBoxStyle.Exclamation)
                e.Cancel = True
                Exit Sub
            End If

            '' SAVE SETTINGS
            If chkSaveSetting.Checked Then
                SaveRecipients()
            End If

            '' SEND EMAIL
            SendTaskInfoEmail()

        End If
    End Sub

    ''' <summary>
    ''' Collects the email sub-item of each checked item in CheckedItems order and passes the list
    ''' with the task ID to EmailReport. Errors are reported, but the form still closes.
    ''' </summary>
    Private Sub SendTaskInfoEmail()
        Try
            Dim oList As New List(Of String)
            For i As Integer = 0 To lstUsers.CheckedItems.Count - 1
                Dim sEmail As String = lstUsers.CheckedItems(i).SubItems("Email").Value
                oList.Add(sEmail)
            Next

            Dim rpt As New EmailReport(ID, oList)
            rpt.SendAsync()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes all saved rows for the task, then inserts one row per list item, checked or not, so
    ''' the stored set mirrors the whole list. For example, three items with one checked give three
    ''' rows, with Selected 1, 0 and 0.
    ''' </summary>
    Private Sub SaveRecipients()
        Dim oCmd As New SqlClient.SqlCommand
        Try
            oCmd.Connection = Database.Connection
            oCmd.CommandText = "DELETE PROJECT_Items_Recipient WHERE IDItem=" & ID
            oCmd.ExecuteNonQuery()

            '' Save all
            Dim sKey As String
            Dim bChecked As Boolean
            For i As Integer = 0 To lstUsers.Items.Count - 1
                sKey = lstUsers.Items(i).Key
                bChecked = IIf(lstUsers.Items(i).CheckState = CheckState.Checked, True, False)
                oCmd.CommandText = "INSERT INTO PROJECT_Items_Recipient (IDItem,UserKey, Selected)" & _
                    " SELECT " & ID & ", @UserKey, " & IIf(bChecked, 1, 0)
                ' The command is reused across iterations, so the previous @UserKey must be
                ' removed before it is added again.
                oCmd.Parameters.Clear()
                oCmd.Parameters.AddWithValue("@UserKey", sKey)
                oCmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            Database.Close(oCmd)
        End Try
    End Sub

    ''' <summary>
    ''' With the saved rows gone, the next LoadForm shows only the defaults from the two queries.
    ''' </summary>
    Private Sub ResetRecipients()
        Dim oCmd As New SqlClient.SqlCommand
        Try
            oCmd.Connection = Database.Connection
            oCmd.CommandText = "DELETE PROJECT_Items_Recipient WHERE IDItem=" & ID & " "
            oCmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            Database.Close(oCmd)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after both groups are filled, so saved states override the defaults. A saved key with
    ''' no matching item, such as a user no longer returned by the user query, is skipped. Items
    ''' without a saved row keep their defaults.
    ''' </summary>
    Private Sub LoadRecipients()
        Dim oCmd As New SqlClient.SqlCommand
        Dim oDR As SqlClient.SqlDataReader = Nothing
        Try
            oCmd.Connection = Database.Connection
            oCmd.CommandText = "SELECT UserKey, Selected FROM PROJECT_Items_Recipient WHERE IDItem=" & ID & " "
            oDR = oCmd.ExecuteReader
            While oDR.Read
                Dim sKey As String = Trim(oDR.Item("UserKey") & "")
                Dim bChecked As Boolean = IIf(Val(oDR.Item("Selected") & "") = 1, True, False)
                If lstUsers.Items.Exists(sKey) Then
                    lstUsers.Items(sKey).CheckState = IIf(bChecked, CheckState.Checked, CheckState.Unchecked)
                End If
            End While
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            Database.Close(oDR, oCmd)
        End Try
    End Sub

    Private Sub lstUsers_ItemCheckStateChanged(sender As Object, e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lstUsers.ItemCheckStateChanged
        ' Returns early during LoadForm's BeginUpdate block, so only changes made after loading,
        ' by the user or the check-all buttons, are reported.
        If lstUsers.IsUpdating Then Exit Sub

        ' Any manual change enables resetting and ticks saving, so the edited selection is stored
        ' on OK unless the user unticks it.
        btnOriginal.Enabled = True
        chkSaveSetting.Checked = True
    End Sub

    Private Sub btnSend_Click(sender As System.Object, e As System.EventArgs) Handles btnSend.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelSend_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelSend.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAddAll_Click(sender As System.Object, e As System.EventArgs) Handles btnAddAll.Click
        ' Each item's change raises ItemCheckStateChanged, which enables btnOriginal and ticks
        ' chkSaveSetting.
        For Each oListItem As Infragistics.Win.UltraWinListView.UltraListViewItem In lstUsers.Items
            oListItem.CheckState = CheckState.Checked
        Next
    End Sub

    Private Sub btnRemoveAll_Click(sender As System.Object, e As System.EventArgs) Handles btnRemoveAll.Click
        For Each oListItem As Infragistics.Win.UltraWinListView.UltraListViewItem In lstUsers.Items
            oListItem.CheckState = CheckState.Unchecked
        Next
    End Sub

    ''' <summary>
    ''' Saved choices are deleted before reloading; otherwise LoadRecipients would reapply them.
    ''' LoadForm clears the list itself, so items are not duplicated.
    ''' </summary>
    Private Sub btnOriginal_Click(sender As System.Object, e As System.EventArgs) Handles btnOriginal.Click
        ResetRecipients()
        LoadForm()
    End Sub

    Private Sub lstUsers_ItemActivated(sender As Object, e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstUsers.ItemActivated

    End Sub
End Class
