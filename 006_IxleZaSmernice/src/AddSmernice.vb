' Edits one directive record in the SMERNICE table inside a dialog. It handles both changing an
' existing record and filling in a new one, whose row must already exist because it is only ever
' updated and, on cancel, deleted. Loading reads the row into the editor, labels, folder combo and
' audience radios, then loads the attachments. Saving happens in the FormClosing handler when the
' result is OK: it writes the record, then syncs the per-user links in SMERNICE_Uzivatele.
' AddNewMode and iID drive every step, choosing which audit columns are written, which message
' text is sent and whether a non-OK close deletes the row.
Imports Core.NETCore
Imports Core.NETCore.Users
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars

Public Class AddSmernice
    ''' <summary>
    ''' True when the dialog is completing a newly created record; it switches the audit columns
    ''' written, the notification text and whether closing without OK deletes the row.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    Dim iID As Integer = -1
    ''' <summary>
    ''' Folder used in add mode, both as the preselected combo entry and as the value Ulozit writes
    ''' to ID_Folder.
    ''' </summary>
    Dim iIDFolder As Integer = -1


    ''' <summary>
    ''' Edit mode: the folder to preselect comes from the record's own ID_Folder column.
    ''' </summary>
    Sub New(ByVal ID As Integer)
        ' Volá se pro úpravu směrnice
        InitializeComponent()

        iID = ID
        Nacist()


    End Sub
    Sub New(ByVal ID As Integer, ByVal IDFolder As Integer)
        ' Volá se pro přidávání směrnice
        InitializeComponent()

        iID = ID
        iIDFolder = IDFolder
        ' Must be set before Nacist, which uses it to choose the folder to preselect.
        AddNewMode = True

        Nacist()

    End Sub
    ''' <summary>
    ''' Rebuilds the folder combo with the -1 entry for unfiled directives always first, then every
    ''' folder sorted by name. If IDSelected matches no item, for example a folder removed since,
    ''' the -1 entry at index 0 is selected.
    ''' </summary>
    Private Sub GetFolders(ByVal IDSelected As Integer)
        CboSlozka.Items.Clear()
        CboSlozka.Items.Add(-1, "<nezařazeno>")
        Dim SQL As New SqlClient.SqlCommand("SELECT * FROM SMERNICE_Struktura Order by Nazev ", Database.Connection)
        Dim SQL_Reader As SqlClient.SqlDataReader = SQL.ExecuteReader
        Dim i As Integer
        Do While SQL_Reader.Read = True
            CboSlozka.Items.Add(SQL_Reader.Item("ID"), Trim(SQL_Reader.Item("Nazev") & ""))
        Loop
        Database.Close(SQL_Reader, SQL)

        For i = 0 To CboSlozka.Items.Count - 1
            If CboSlozka.Items.Item(i).DataValue = IDSelected Then
                CboSlozka.SelectedIndex = i
                Exit Sub
            End If
        Next
        ' pokud se nenasel, vyber první
        CboSlozka.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' If no row exists for iID, the fields stay empty and the combo stays unfilled, but
    ''' attachments still load and SetTlacitka still runs.
    ''' </summary>
    Private Sub Nacist()
        Dim SQL As New SqlClient.SqlCommand("SELECT * FROM SMERNICE WHERE ID=" & iID, Database.Connection)
        Dim Reader As SqlClient.SqlDataReader = SQL.ExecuteReader

        If Reader.Read Then
            CtlRTFEditor1.RTF = Trim(Reader.Item("Obsah") & "")
            TxtNazev.Text = Trim(Reader.Item("Nazev") & "")

            ' A DB null becomes "" through the & "" concatenation, and Val("") is 0, so a label is
            ' set only when a user ID is stored.
            If Val(Reader.Item("ID_Zavedl") & "") > 0 Then
                LblVytvoril.Text = Trim(Reader.Item("Datum_Zavedeni") & "") & " - " & User.JmenoUzivatele(CInt(Val(Reader.Item("ID_Zavedl") & "")), "")
            End If
            If Val(Reader.Item("ID_Upravil") & "") > 0 Then
                LblUpravil.Text = Trim(Reader.Item("Datum_Upravy") & "") & " - " & User.JmenoUzivatele(CInt(Val(Reader.Item("ID_Upravil") & "")), "")
            End If

            If AddNewMode = True Then
                GetFolders(iIDFolder)
            Else
                GetFolders(CInt(Reader.Item("ID_Folder") & ""))
            End If

            ' ID_Typ 0 means all users. Setting the radio fires CheckedChanged and SetTlacitka,
            ' whose all-users branch does not load the list, so it is loaded here and SetTlacitka
            ' at the end ticks every item. Any other value selects the chosen group, whose handler
            ' reloads the list itself.
            If Val(Reader.Item("ID_Typ") & "") = 0 Then
                OptProVsechny.Checked = True
                ' načist seznam uživatelů
                NacistUzivatele()
            Else
                OptVybranaSkupina.Checked = True
            End If

        End If
        Database.Close(Reader, SQL)


        ' Attachments are keyed by the directive ID and the Smernice document type, and are loaded
        ' after the reader is closed.
        FilesDokumenty.Nacist(iID, Core.IO.Files.Enums.AttachDocType.Smernice)

        SetTlacitka()
    End Sub

#Region " Add multiselect list "

    ''' <summary>
    ''' Lists every employee returned by UI.GetList, keeping the user ID in Tag and ticking the item
    ''' when a link row for this directive exists; this runs one query per user.
    ''' </summary>
    Private Sub NacistUzivatele()
        LstUzivatele.Items.Clear()

        Dim IDs As Collection = UI.GetList(Core.NETCore.Users.Enums.UserTypes.Employee, False, False)
        Dim newItem As ListViewItem
        ' A VB Collection is 1-based, hence 1 To Count.
        For i As Integer = 1 To IDs.Count
            newItem = LstUzivatele.Items.Add(User.JmenoUzivatele(CInt(IDs.Item(i)), ""))
            newItem.Tag = IDs.Item(i)

            newItem.Checked = ForUser(CInt(IDs.Item(i)))
        Next

    End Sub


    ''' <summary>
    ''' True when SMERNICE_Uzivatele has any row linking this user to iID.
    ''' </summary>
    Private Function ForUser(ByVal IDUzivatel As Integer) As Boolean
        Dim SQL As New SqlClient.SqlCommand("SELECT ID from SMERNICE_Uzivatele WHERE ID_Uzivatel=" & IDUzivatel & " AND ID_Smernice=" & iID, Database.Connection)
        Dim Reader As SqlClient.SqlDataReader = SQL.ExecuteReader

        If Reader.Read Then
            ForUser = True
        Else
            ForUser = False
        End If
        Database.Close(Reader, SQL)
    End Function
    ''' <summary>
    ''' Walks the list items in order, reporting progress to the main form for each one, and stores
    ''' each item's tick state.
    ''' </summary>
    Private Sub UlozitUzivatele()
        Dim i As Integer

        For i = 0 To LstUzivatele.Items.Count - 1
            UserInterface.MainForm.GetNew.RaiseProgress(LstUzivatele.Items.Count, i, "Ukládání směrnice")

            UlozitUzivatele(CInt(Val(LstUzivatele.Items(i).Tag)), LstUzivatele.Items(i).Checked)
        Next
        UserInterface.MainForm.GetNew().RaiseProgress()
    End Sub

    ''' <summary>
    ''' Makes the link row match Stav. Unticked users lose their row; ticked users keep or get a row
    ''' with the signature cleared, so a saved directive has to be signed again.
    ''' </summary>
    Private Sub UlozitUzivatele(ByVal IDUzivatel As Integer, ByVal Stav As Boolean)
        Dim SQL As SqlClient.SqlCommand
        If Stav = False Then
            ' Delete if exists
            SQL = New SqlClient.SqlCommand("DELETE SMERNICE_Uzivatele WHERE ID_Uzivatel=" & IDUzivatel & " AND ID_Smernice=" & iID, Database.Connection)
            SQL.ExecuteNonQuery()
            Database.Close(SQL)
        Else
            SQL = New SqlClient.SqlCommand("SELECT * from SMERNICE_Uzivatele WHERE ID_Uzivatel=" & IDUzivatel & " AND ID_Smernice=" & iID, Database.Connection)
            Dim Reader As SqlClient.SqlDataReader = SQL.ExecuteReader
            ' For an existing link only the signature state is reset, and the row keeps its ID.
            If Reader.Read Then
                Dim IDU As Integer = CInt(Val(Reader.Item("ID") & ""))
                Database.Close(Reader, SQL)
                SQL = New SqlClient.SqlCommand("UPDATE SMERNICE_Uzivatele SET Podepsano=0, Podepsano_Datum=null WHERE ID=" & IDU, Database.Connection)
                SQL.ExecuteNonQuery()
                Database.Close(SQL)
            Else
                Database.Close(Reader, SQL)
                ' With no link yet, the UPDATE below fills in the row whose ID NewID returns, so
                ' it relies on that row existing in SMERNICE_Uzivatele.
                Dim IDU As Integer = Database.NewID("SMERNICE_Uzivatele")

                SQL = New SqlClient.SqlCommand("UPDATE SMERNICE_Uzivatele SET ID_Uzivatel=" & IDUzivatel & ", ID_Smernice=" & iID & ", Podepsano=0, Podepsano_Datum=NULL WHERE ID=" & IDU, Database.Connection)
                SQL.ExecuteNonQuery()
                Database.Close(SQL)
            End If


            ' The message goes to every ticked user on each save, whether or not the link was new;
            ' its text depends on AddNewMode.
            If ChkRozeslat.Checked Then

                If AddNewMode = True Then
                    Communicator.Controller.GetNew.SendMessage(IDUzivatel, "Byla přidána nová směrnice : " & TxtNazev.Text, Communicator.Enums.MessagePriority.DefaultPriority, Core.NETCore.Events.Enums.Events.ATACH_DOC_SMERNICE)
                Else
                    Communicator.Controller.GetNew.SendMessage(IDUzivatel, "Byla změněna směrnice : " & TxtNazev.Text, Communicator.Enums.MessagePriority.DefaultPriority, Core.NETCore.Events.Enums.Events.ATACH_DOC_SMERNICE)
                End If


            End If

        End If

    End Sub
#End Region

    ''' <summary>
    ''' Rich text and name go through parameters, while the other values are concatenated, with
    ''' ID_Typ 0 for all users and 1 for the chosen group. Edit mode stamps Datum_Upravy and
    ''' ID_Upravil and takes the folder from the combo. Add mode stamps Datum_Zavedeni and ID_Zavedl
    ''' and takes the folder from iIDFolder. The user links are synced afterwards.
    ''' </summary>
    Private Sub Ulozit()
        Select Case AddNewMode
            Case False
                Dim SQL As New SqlClient.SqlCommand( _
                    "UPDATE SMERNICE SET Obsah=@Obsah, " _
                    & "Nazev=@Nazev, " _
                    & "ID_Folder=" & CboSlozka.SelectedItem.DataValue & ", " _
                    & "Datum_Upravy=getdate(), " _
                    & "ID_Upravil=" & Core.CurrentConnection.mdCurrent.User.ID & ", " _
                    & "ID_Typ=" & IIf(OptProVsechny.Checked = True, 0, 1) _
                    & " WHERE ID=" & iID, Database.Connection)
                SQL.Parameters.AddWithValue("@Obsah", CtlRTFEditor1.RTF)
                SQL.Parameters.AddWithValue("@Nazev", TxtNazev.Text)
                SQL.ExecuteNonQuery()
                Database.Close(SQL)

            Case True
                Dim SQL As New SqlClient.SqlCommand( _
                     "UPDATE SMERNICE SET Obsah=@Obsah, " _
                     & "Nazev=@Nazev, " _
                     & "ID_Folder=" & iIDFolder & ", " _
                     & "Datum_Zavedeni=getdate(), " _
                     & "ID_Zavedl=" & Core.CurrentConnection.mdCurrent.User.ID & ", " _
                     & "ID_Typ=" & IIf(OptProVsechny.Checked = True, 0, 1) _
                     & " WHERE ID=" & iID, Database.Connection)
                SQL.Parameters.AddWithValue("@Obsah", CtlRTFEditor1.RTF)
                SQL.Parameters.AddWithValue("@Nazev", TxtNazev.Text)
                SQL.ExecuteNonQuery()
                Database.Close(SQL)
        End Select

        ' Runs in both modes; with all users selected every item is ticked, so each listed
        ' employee gets a link.
        UlozitUzivatele()
    End Sub


    ''' <summary>
    ''' Only sets the result; validation and saving happen in FormClosing, which can still keep the
    ''' dialog open.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The dialog's outcome is applied here. OK saves after validation; any other result, such as
    ''' Cancel, discards changes, and in add mode also removes the row created for the new record.
    ''' </summary>
    Private Sub AddSmernice_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Select Case Me.DialogResult
            Case System.Windows.Forms.DialogResult.OK
                If ValidateForm() = True Then
                    Ulozit()
                Else
                    ' Cancelling the close keeps the dialog open with the user's input intact.
                    e.Cancel = True
                End If

            Case Else
                If AddNewMode = True Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Returns True in every case, so an OK close always saves.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        Dim Sql As New SqlClient.SqlCommand("DELETE SMERNICE WHERE ID=" & iID, Database.Connection)
        Sql.ExecuteNonQuery()
        Database.Close(Sql)
    End Sub

    Private Sub OptProVsechny_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptProVsechny.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptVybranaSkupina_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptVybranaSkupina.CheckedChanged
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Keeps the user list consistent with the audience radios. All users: the list is locked and
    ''' every item ticked. Chosen group: the list is enabled and reloaded from the database, so
    ''' ticks changed on screen but not saved are replaced by the stored links.
    ''' </summary>
    Private Sub SetTlacitka()
        Dim i As Integer
        If OptProVsechny.Checked = True Then
            LstUzivatele.Enabled = False
            For i = 0 To LstUzivatele.Items.Count - 1
                LstUzivatele.Items(i).Checked = True
            Next
        Else
            LstUzivatele.Enabled = True
            NacistUzivatele()

        End If
    End Sub

    ''' <summary>
    ''' Nothing happens on change; ChkRozeslat is read only at save time in UlozitUzivatele.
    ''' </summary>
    Private Sub UltraCheckEditor1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkRozeslat.CheckedChanged

    End Sub

End Class
