''' <summary>
''' Edits the transport settings stored on one SYSTEM_Kontakty row. There are eight slots (0 and 1
''' to 7), each with a checkbox, a transport combo and a delivery-place combo, plus a destination
''' station text and three GEIS flags. The constructor stores the partner ID and calls Nacist, which
''' fills both sets of combos, reads the checkbox states and then calls Nacist2 to reload the
''' transport combos and select the saved values. Every checkbox change runs Set_Tlacitka to enable
''' or disable that slot's combos. OK writes every field back in one UPDATE through Ulozit, while
''' Storno closes without writing.
''' </summary>
Public Class Frm_Obchodni_Odberatel

    ''' <summary>
    ''' Partner row ID. It stays -1 until the constructor sets it, and every SELECT and the UPDATE
    ''' filter on it, so it must be set before Nacist runs.
    ''' </summary>
    Private iIDPartner As Integer = -1

    Public Sub New(ByVal IDPartner As Integer)

        ' Initialize the form components
        InitializeComponent()

        ' Assigned before the caption and Nacist, since Partner.Nazev and every query below read
        ' it.
        iIDPartner = IDPartner

        ' Set the caption and description of the main form bar 
        ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(iIDPartner)
        Me.Text = "Nastavení dopravy "
        TextDescription = ICaptionEditForm1.Description

        ' Loading here means the combos and checkboxes already hold the saved values before the
        ' form is shown.
        Nacist()

    End Sub

    Private Sub Nacist()
        ' DoEvents before and after the cursor change lets the wait cursor paint before the
        ' blocking database reads start.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            ' The branch lists must be filled before Nacist2, which selects the saved branch by
            ' matching item DataValue. The carrier lists are filled before the day checkboxes,
            ' whose change handler resets each unchecked day's carrier to index 0.
            Nacist_Provozovny_Doprava(iIDPartner)
            ' Nacist2 clears and refills these lists again, so this first fill mainly gives
            ' Set_Tlacitka an item 0 to select while the checkbox states are assigned below.
            Nacist_Dopravy(-1)

            Dim SQL_Sloupce As String = ""
            Dim SQL_Query As String = ""
            Dim SQLCommand As SqlClient.SqlCommand
            Dim SQLreader As SqlClient.SqlDataReader
            ' WITH (NOLOCK) reads without waiting on row locks, so a value from an uncommitted
            ' write can show here.
            SQL_Query = "SELECT * from SYSTEM_Kontakty with (nolock) where ID=" & iIDPartner

            SQLCommand = New SqlClient.SqlCommand(SQL_Query, Core.NETCore.Database.Connection)
            SQLreader = SQLCommand.ExecuteReader
            If SQLreader.Read Then
                ' Stored values map onto the CheckState enum: 0 Unchecked, 1 Checked, 2
                ' Indeterminate. Ulozit writes CInt(CheckState) back, so all three survive a round
                ' trip. The & "" turns a DBNull into text so Val does not fail on it. Each
                ' assignment can raise CheckedChanged and so run Set_Tlacitka.
                ChkDopravaDen_0.CheckState = Val(SQLreader("Doprava_Ostatni") & "")
                ChkDopravaDen_1.CheckState = Val(SQLreader("Doprava_1") & "")
                ChkDopravaDen_2.CheckState = Val(SQLreader("Doprava_2") & "")
                ChkDopravaDen_3.CheckState = Val(SQLreader("Doprava_3") & "")
                ChkDopravaDen_4.CheckState = Val(SQLreader("Doprava_4") & "")
                ChkDopravaDen_5.CheckState = Val(SQLreader("Doprava_5") & "")
                ChkDopravaDen_6.CheckState = Val(SQLreader("Doprava_6") & "")
                ChkDopravaDen_7.CheckState = Val(SQLreader("Doprava_7") & "")

                ' Nacist2 sets the station text and the three GEIS flags again from its own read
                ' of the same row.
                TxtStaniceUrceni.Text = Trim(SQLreader("dpr_StaniceUrceni") & "")
                ' A flag is checked only when its column reads exactly 1; any other number leaves
                ' it unchecked.
                chkGEIS_D12.Checked = IIf(Val(SQLreader("GEIS_D12") & "") = 1, True, False)
                chkGEIS_SMSAvizo.Checked = IIf(Val(SQLreader("GEIS_SMSAvizo") & "") = 1, True, False)
                chkGEIS_TelAvizo.Checked = IIf(Val(SQLreader("GEIS_TelAvizo") & "") = 1, True, False)
            End If
            ' The reader must be closed before Nacist2, which opens its own reader on the same
            ' shared connection; SqlClient refuses a second open reader on one connection unless
            ' MARS is enabled.
            Core.NETCore.Database.Close(SQLreader, SQLCommand)
            ' Runs after the checkboxes are assigned, so the saved transport and delivery
            ' selections it applies are not undone by the index-0 resets Set_Tlacitka made above.
            Nacist2()


        Catch ex As Exception
            ' The exception goes to the shared handler and is not rethrown, so the cursor reset
            ' below still runs and the form opens with whatever was loaded before the failure.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Reloads the transport combos, then re-reads the partner row and selects in each transport
    ''' and delivery combo the item whose DataValue equals the stored ID. It has no Try of its own,
    ''' so errors reach the caller. It does not refill the delivery combos, so
    ''' Nacist_Provozovny_Doprava must have filled them first.
    ''' </summary>
    Public Sub Nacist2()
        ' Clearing and refilling puts every transport combo back on index 0, the -1 item, before
        ' the matching below.
        Nacist_Dopravy(-1)


        Dim SQL_Sloupce As String = ""
        Dim SQL_Query As String = ""
        Dim SQLCommand As SqlClient.SqlCommand
        Dim SQLreader As SqlClient.SqlDataReader
        SQL_Query = "SELECT * from SYSTEM_Kontakty where ID=" & iIDPartner
        Dim c As Integer
        SQLCommand = New SqlClient.SqlCommand(SQL_Query, Core.NETCore.Database.Connection)
        SQLreader = SQLCommand.ExecuteReader
        If SQLreader.Read Then
            ' Linear search with no early exit: the last matching item wins, and with no match the
            ' combo stays on index 0. Example: items -1, 7, 12, 4 and a stored Doprava_Ostatni_Val
            ' of 12 select index 2; a stored 99 leaves the -1 item selected.
            For c = 0 To CboDoprava_0.Items.Count - 1
                If CboDoprava_0.Items.Item(c).DataValue = Val(SQLreader("Doprava_Ostatni_Val") & "") Then CboDoprava_0.SelectedIndex = c
            Next c
            For c = 0 To CboDoprava_1.Items.Count - 1
                If CboDoprava_1.Items.Item(c).DataValue = Val(SQLreader("Doprava_1_Val") & "") Then CboDoprava_1.SelectedIndex = c
            Next c
            For c = 0 To CboDoprava_2.Items.Count - 1
                If CboDoprava_2.Items.Item(c).DataValue = Val(SQLreader("Doprava_2_Val") & "") Then CboDoprava_2.SelectedIndex = c
            Next c
            For c = 0 To CboDoprava_3.Items.Count - 1
                If CboDoprava_3.Items.Item(c).DataValue = Val(SQLreader("Doprava_3_Val") & "") Then CboDoprava_3.SelectedIndex = c
            Next c
            For c = 0 To CboDoprava_4.Items.Count - 1
                If CboDoprava_4.Items.Item(c).DataValue = Val(SQLreader("Doprava_4_Val") & "") Then CboDoprava_4.SelectedIndex = c
            Next c
            For c = 0 To CboDoprava_5.Items.Count - 1
                If CboDoprava_5.Items.Item(c).DataValue = Val(SQLreader("Doprava_5_Val") & "") Then CboDoprava_5.SelectedIndex = c
            Next c
            For c = 0 To CboDoprava_6.Items.Count - 1
                If CboDoprava_6.Items.Item(c).DataValue = Val(SQLreader("Doprava_6_Val") & "") Then CboDoprava_6.SelectedIndex = c
            Next c
            For c = 0 To CboDoprava_7.Items.Count - 1
                If CboDoprava_7.Items.Item(c).DataValue = Val(SQLreader("Doprava_7_Val") & "") Then CboDoprava_7.SelectedIndex = c
            Next c

            ' A delivery combo keeps the index 0 set by Nacist_Provozovny_Doprava, the partner
            ' itself, when no item's DataValue matches the stored _Kam value.
            For c = 0 To CboKamDodat_0.Items.Count - 1
                If CboKamDodat_0.Items.Item(c).DataValue = Val(SQLreader("Doprava_Ostatni_Kam") & "") Then CboKamDodat_0.SelectedIndex = c
            Next c
            For c = 0 To CboKamDodat_1.Items.Count - 1
                If CboKamDodat_1.Items.Item(c).DataValue = Val(SQLreader("Doprava_1_Kam") & "") Then CboKamDodat_1.SelectedIndex = c
            Next c
            For c = 0 To CboKamDodat_2.Items.Count - 1
                If CboKamDodat_2.Items.Item(c).DataValue = Val(SQLreader("Doprava_2_Kam") & "") Then CboKamDodat_2.SelectedIndex = c
            Next c
            For c = 0 To CboKamDodat_3.Items.Count - 1
                If CboKamDodat_3.Items.Item(c).DataValue = Val(SQLreader("Doprava_3_Kam") & "") Then CboKamDodat_3.SelectedIndex = c
            Next c
            For c = 0 To CboKamDodat_4.Items.Count - 1
                If CboKamDodat_4.Items.Item(c).DataValue = Val(SQLreader("Doprava_4_Kam") & "") Then CboKamDodat_4.SelectedIndex = c
            Next c
            For c = 0 To CboKamDodat_5.Items.Count - 1
                If CboKamDodat_5.Items.Item(c).DataValue = Val(SQLreader("Doprava_5_Kam") & "") Then CboKamDodat_5.SelectedIndex = c
            Next c
            For c = 0 To CboKamDodat_6.Items.Count - 1
                If CboKamDodat_6.Items.Item(c).DataValue = Val(SQLreader("Doprava_6_Kam") & "") Then CboKamDodat_6.SelectedIndex = c
            Next c
            For c = 0 To CboKamDodat_7.Items.Count - 1
                If CboKamDodat_7.Items.Item(c).DataValue = Val(SQLreader("Doprava_7_Kam") & "") Then CboKamDodat_7.SelectedIndex = c
            Next c

            TxtStaniceUrceni.Text = Trim(SQLreader("dpr_StaniceUrceni") & "")

            chkGEIS_D12.Checked = IIf(Val(SQLreader("GEIS_D12") & "") = 1, True, False)
            chkGEIS_SMSAvizo.Checked = IIf(Val(SQLreader("GEIS_SMSAvizo") & "") = 1, True, False)
            chkGEIS_TelAvizo.Checked = IIf(Val(SQLreader("GEIS_TelAvizo") & "") = 1, True, False)

        End If
        Core.NETCore.Database.Close(SQLreader, SQLCommand)

    End Sub

    ''' <summary>
    ''' Writes the current state of all controls back to the partner row in one UPDATE. Each combo
    ''' needs a SelectedItem here; every list is filled with a leading item and set to index 0, so a
    ''' selection exists after loading.
    ''' </summary>
    Private Sub Ulozit()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try

            Dim SQL_Query As String = ""
            Dim SQLCommand As SqlClient.SqlCommand
            Dim c As Integer = 0

            ' Values are concatenated as numbers: CInt of each CheckState (0, 1 or 2), Val of each
            ' selected DataValue, and 1 or 0 for each GEIS flag. Only the station text is quoted,
            ' after passing through CorrectSQLString with 200. Example: slot 3 checked, transport
            ' item 12 and the partner itself as delivery place write Doprava_3=1, Doprava_3_Val=12
            ' and Doprava_3_Kam equal to iIDPartner.
            SQL_Query = "UPDATE         SYSTEM_Kontakty " & _
                            "SET            Doprava_Ostatni=" & CInt(ChkDopravaDen_0.CheckState) & " , " & _
                                            "               Doprava_1=" & CInt(ChkDopravaDen_1.CheckState) & " , " & _
                                            "               Doprava_2=" & CInt(ChkDopravaDen_2.CheckState) & " , " & _
                                            "               Doprava_3=" & CInt(ChkDopravaDen_3.CheckState) & " , " & _
                                            "               Doprava_4=" & CInt(ChkDopravaDen_4.CheckState) & " , " & _
                                            "               Doprava_5=" & CInt(ChkDopravaDen_5.CheckState) & " , " & _
                                            "               Doprava_6=" & CInt(ChkDopravaDen_6.CheckState) & " , " & _
                                            "               Doprava_7=" & CInt(ChkDopravaDen_7.CheckState) & " , " & _
                                            "               Doprava_Ostatni_Val=" & Val(CboDoprava_0.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_1_Val=" & Val(CboDoprava_1.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_2_Val=" & Val(CboDoprava_2.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_3_Val=" & Val(CboDoprava_3.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_4_Val=" & Val(CboDoprava_4.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_5_Val=" & Val(CboDoprava_5.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_6_Val=" & Val(CboDoprava_6.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_7_Val=" & Val(CboDoprava_7.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_Ostatni_Kam=" & Val(CboKamDodat_0.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_1_Kam=" & Val(CboKamDodat_1.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_2_Kam=" & Val(CboKamDodat_2.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_3_Kam=" & Val(CboKamDodat_3.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_4_Kam=" & Val(CboKamDodat_4.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_5_Kam=" & Val(CboKamDodat_5.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_6_Kam=" & Val(CboKamDodat_6.SelectedItem.DataValue) & " , " & _
                                            "               Doprava_7_Kam=" & Val(CboKamDodat_7.SelectedItem.DataValue) & " , " & _
                                            "               GEIS_D12=" & IIf(chkGEIS_D12.Checked, 1, 0) & ", " & _
                                            "               GEIS_SMSAvizo=" & IIf(chkGEIS_SMSAvizo.Checked, 1, 0) & ", " & _
                                            "               GEIS_TelAvizo=" & IIf(chkGEIS_TelAvizo.Checked, 1, 0) & ", " & _
                                            "               dpr_StaniceUrceni='" & Core.NETCore.Database.CorrectSQLString(TxtStaniceUrceni.Text, 200) & "'  " & _
                            "WHERE           ID=" & iIDPartner


            SQLCommand = New SqlClient.SqlCommand(SQL_Query, Core.NETCore.Database.Connection)
            ' The affected-row count is not read, so an ID with no matching row raises no error
            ' here.
            SQLCommand.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLCommand)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        ' Ulozit handles its own exceptions, so the steps below always run and the dialog closes
        ' with OK whether or not the UPDATE succeeded.
        Ulozit()

        ' OK lets a caller using ShowDialog tell a save from Storno, which returns Cancel and
        ' writes nothing.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies every checkbox to its slot. Checked enables both combos. Unchecked disables both and
    ''' returns the transport combo to index 0, the -1 item, so a later save stores -1 for that
    ''' slot. Indeterminate matches neither test, so the combos keep their current enabled state. A
    ''' disabled delivery combo keeps its selection, and Ulozit still saves it.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If ChkDopravaDen_0.CheckState = CheckState.Checked Then
            CboDoprava_0.Enabled = True
            CboKamDodat_0.Enabled = True
        End If
        If ChkDopravaDen_0.CheckState = CheckState.Unchecked Then
            CboDoprava_0.Enabled = False
            CboKamDodat_0.Enabled = False
            CboDoprava_0.SelectedIndex = 0
        End If

        If ChkDopravaDen_1.CheckState = CheckState.Checked Then
            CboDoprava_1.Enabled = True
            CboKamDodat_1.Enabled = True
        End If
        If ChkDopravaDen_1.CheckState = CheckState.Unchecked Then
            CboDoprava_1.Enabled = False
            CboKamDodat_1.Enabled = False
            CboDoprava_1.SelectedIndex = 0
        End If

        If ChkDopravaDen_2.CheckState = CheckState.Checked Then
            CboDoprava_2.Enabled = True
            CboKamDodat_2.Enabled = True
        End If
        If ChkDopravaDen_2.CheckState = CheckState.Unchecked Then
            CboDoprava_2.Enabled = False
            CboKamDodat_2.Enabled = False
            CboDoprava_2.SelectedIndex = 0
        End If

        If ChkDopravaDen_3.CheckState = CheckState.Checked Then
            CboDoprava_3.Enabled = True
            CboKamDodat_3.Enabled = True
        End If
        If ChkDopravaDen_3.CheckState = CheckState.Unchecked Then
            CboDoprava_3.Enabled = False
            CboKamDodat_3.Enabled = False
            CboDoprava_3.SelectedIndex = 0
        End If

        If ChkDopravaDen_4.CheckState = CheckState.Checked Then
            CboDoprava_4.Enabled = True
            CboKamDodat_4.Enabled = True
        End If
        If ChkDopravaDen_4.CheckState = CheckState.Unchecked Then
            CboDoprava_4.Enabled = False
            CboKamDodat_4.Enabled = False
            CboDoprava_4.SelectedIndex = 0
        End If

        If ChkDopravaDen_5.CheckState = CheckState.Checked Then
            CboDoprava_5.Enabled = True
            CboKamDodat_5.Enabled = True
        End If
        If ChkDopravaDen_5.CheckState = CheckState.Unchecked Then
            CboDoprava_5.Enabled = False
            CboKamDodat_5.Enabled = False
            CboDoprava_5.SelectedIndex = 0
        End If

        If ChkDopravaDen_6.CheckState = CheckState.Checked Then
            CboDoprava_6.Enabled = True
            CboKamDodat_6.Enabled = True
        End If
        If ChkDopravaDen_6.CheckState = CheckState.Unchecked Then
            CboDoprava_6.Enabled = False
            CboKamDodat_6.Enabled = False
            CboDoprava_6.SelectedIndex = 0
        End If

        If ChkDopravaDen_7.CheckState = CheckState.Checked Then
            CboDoprava_7.Enabled = True
            CboKamDodat_7.Enabled = True
        End If
        If ChkDopravaDen_7.CheckState = CheckState.Unchecked Then
            CboDoprava_7.Enabled = False
            CboKamDodat_7.Enabled = False
            CboDoprava_7.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Fills all eight delivery combos with the same list. First comes the partner itself, under
    ''' localized text 573 with DataValue cKontaktID. Then comes each row with Je_Provozovna=1 whose
    ''' ID_Centraly is the partner, shown as name : city, in whatever order the query returns. The
    ''' query filters on the iIDPartner field rather than the parameter; Nacist passes iIDPartner,
    ''' so the two agree.
    ''' </summary>
    Sub Nacist_Provozovny_Doprava(ByVal cKontaktID As Integer)


        CboKamDodat_0.Items.Clear()
        CboKamDodat_1.Items.Clear()
        CboKamDodat_2.Items.Clear()
        CboKamDodat_3.Items.Clear()
        CboKamDodat_4.Items.Clear()
        CboKamDodat_5.Items.Clear()
        CboKamDodat_6.Items.Clear()
        CboKamDodat_7.Items.Clear()
        CboKamDodat_0.Items.Add(cKontaktID, Translator.LocalizedString(573))
        CboKamDodat_1.Items.Add(cKontaktID, Translator.LocalizedString(573))
        CboKamDodat_2.Items.Add(cKontaktID, Translator.LocalizedString(573))
        CboKamDodat_3.Items.Add(cKontaktID, Translator.LocalizedString(573))
        CboKamDodat_4.Items.Add(cKontaktID, Translator.LocalizedString(573))
        CboKamDodat_5.Items.Add(cKontaktID, Translator.LocalizedString(573))
        CboKamDodat_6.Items.Add(cKontaktID, Translator.LocalizedString(573))
        CboKamDodat_7.Items.Add(cKontaktID, Translator.LocalizedString(573))

        Dim SQL_Sloupce As String = ""
        Dim SQL_Query As String = ""
        Dim SQLCommand As SqlClient.SqlCommand
        Dim SQLreader As SqlClient.SqlDataReader
        SQL_Query = "SELECT * from SYSTEM_Kontakty where Je_Provozovna=1 and ID_Centraly=" & iIDPartner
        SQLCommand = New SqlClient.SqlCommand(SQL_Query, Core.NETCore.Database.Connection)
        SQLreader = SQLCommand.ExecuteReader
        While SQLreader.Read
            ' Val makes the DataValue numeric, in line with the Val comparison in Nacist2 and the
            ' Val in Ulozit.
            CboKamDodat_0.Items.Add(Val(SQLreader("ID") & ""), Trim(SQLreader("NazevFirmy") & "") & " : " & Trim(SQLreader("Mesto") & ""))
            CboKamDodat_1.Items.Add(Val(SQLreader("ID") & ""), Trim(SQLreader("NazevFirmy") & "") & " : " & Trim(SQLreader("Mesto") & ""))
            CboKamDodat_2.Items.Add(Val(SQLreader("ID") & ""), Trim(SQLreader("NazevFirmy") & "") & " : " & Trim(SQLreader("Mesto") & ""))
            CboKamDodat_3.Items.Add(Val(SQLreader("ID") & ""), Trim(SQLreader("NazevFirmy") & "") & " : " & Trim(SQLreader("Mesto") & ""))
            CboKamDodat_4.Items.Add(Val(SQLreader("ID") & ""), Trim(SQLreader("NazevFirmy") & "") & " : " & Trim(SQLreader("Mesto") & ""))
            CboKamDodat_5.Items.Add(Val(SQLreader("ID") & ""), Trim(SQLreader("NazevFirmy") & "") & " : " & Trim(SQLreader("Mesto") & ""))
            CboKamDodat_6.Items.Add(Val(SQLreader("ID") & ""), Trim(SQLreader("NazevFirmy") & "") & " : " & Trim(SQLreader("Mesto") & ""))
            CboKamDodat_7.Items.Add(Val(SQLreader("ID") & ""), Trim(SQLreader("NazevFirmy") & "") & " : " & Trim(SQLreader("Mesto") & ""))
        End While
        Core.NETCore.Database.Close(SQLreader, SQLCommand)
        ' The partner item guarantees an index 0, so every delivery combo starts on the partner
        ' itself until Nacist2 selects a saved branch.
        CboKamDodat_0.SelectedIndex = 0
        CboKamDodat_1.SelectedIndex = 0
        CboKamDodat_2.SelectedIndex = 0
        CboKamDodat_3.SelectedIndex = 0
        CboKamDodat_4.SelectedIndex = 0
        CboKamDodat_5.SelectedIndex = 0
        CboKamDodat_6.SelectedIndex = 0
        CboKamDodat_7.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fills all eight transport combos with the same list. First comes a -1 item under localized
    ''' text 574, then each DOPRAVA_CIS_SkupinyDoprav row whose zakazat is NULL or 0, sorted by
    ''' NazevDopravy, with its ID as DataValue. The -1 item is what Set_Tlacitka and an unmatched
    ''' saved value fall back to. Errors are handled inside, so callers carry on with whatever was
    ''' filled.
    ''' </summary>
    Public Sub Nacist_Dopravy(Optional ByVal cVybrana As Integer = -1)
        Try
            CboDoprava_0.Items.Clear()
            CboDoprava_1.Items.Clear()
            CboDoprava_2.Items.Clear()
            CboDoprava_3.Items.Clear()
            CboDoprava_4.Items.Clear()
            CboDoprava_5.Items.Clear()
            CboDoprava_6.Items.Clear()
            CboDoprava_7.Items.Clear()


            CboDoprava_0.Items.Add(-1, Translator.LocalizedString(574))
            CboDoprava_1.Items.Add(-1, Translator.LocalizedString(574))
            CboDoprava_2.Items.Add(-1, Translator.LocalizedString(574))
            CboDoprava_3.Items.Add(-1, Translator.LocalizedString(574))
            CboDoprava_4.Items.Add(-1, Translator.LocalizedString(574))
            CboDoprava_5.Items.Add(-1, Translator.LocalizedString(574))
            CboDoprava_6.Items.Add(-1, Translator.LocalizedString(574))
            CboDoprava_7.Items.Add(-1, Translator.LocalizedString(574))
            Dim SQLCommand As SqlClient.SqlCommand
            Dim SQLreader As SqlClient.SqlDataReader
            SQLCommand = New SqlClient.SqlCommand("SELECT * from DOPRAVA_CIS_SkupinyDoprav where isnull(zakazat,0)=0 order by NazevDopravy", Core.NETCore.Database.Connection)
            SQLreader = SQLCommand.ExecuteReader
            While SQLreader.Read
                ' The ID goes in as the raw column value rather than through Val, so DataValue
                ' holds the database type. Nacist2 compares it to a Val result, and Ulozit runs
                ' Val over it.
                CboDoprava_0.Items.Add(SQLreader("ID"), Trim(SQLreader("NazevDopravy") & ""))
                CboDoprava_1.Items.Add(SQLreader("ID"), Trim(SQLreader("NazevDopravy") & ""))
                CboDoprava_2.Items.Add(SQLreader("ID"), Trim(SQLreader("NazevDopravy") & ""))
                CboDoprava_3.Items.Add(SQLreader("ID"), Trim(SQLreader("NazevDopravy") & ""))
                CboDoprava_4.Items.Add(SQLreader("ID"), Trim(SQLreader("NazevDopravy") & ""))
                CboDoprava_5.Items.Add(SQLreader("ID"), Trim(SQLreader("NazevDopravy") & ""))
                CboDoprava_6.Items.Add(SQLreader("ID"), Trim(SQLreader("NazevDopravy") & ""))
                CboDoprava_7.Items.Add(SQLreader("ID"), Trim(SQLreader("NazevDopravy") & ""))
            End While
            Core.NETCore.Database.Close(SQLreader, SQLCommand)
            ' Every combo starts on the -1 item until Nacist2 selects a saved value.
            CboDoprava_0.SelectedIndex = 0
            CboDoprava_1.SelectedIndex = 0
            CboDoprava_2.SelectedIndex = 0
            CboDoprava_3.SelectedIndex = 0
            CboDoprava_4.SelectedIndex = 0
            CboDoprava_5.SelectedIndex = 0
            CboDoprava_6.SelectedIndex = 0
            CboDoprava_7.SelectedIndex = 0

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the eight checkbox handlers reruns Set_Tlacitka, which recomputes every slot, not
    ''' only the one that changed.
    ''' </summary>
    Private Sub ChkDopravaDen_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDopravaDen_0.CheckedChanged
        Set_Tlacitka()
    End Sub
    Private Sub ChkDopravaDen_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDopravaDen_1.CheckedChanged
        Set_Tlacitka()
    End Sub
    Private Sub ChkDopravaDen_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDopravaDen_2.CheckedChanged
        Set_Tlacitka()
    End Sub
    Private Sub ChkDopravaDen_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDopravaDen_3.CheckedChanged
        Set_Tlacitka()
    End Sub
    Private Sub ChkDopravaDen_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDopravaDen_4.CheckedChanged
        Set_Tlacitka()
    End Sub
    Private Sub ChkDopravaDen_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDopravaDen_5.CheckedChanged
        Set_Tlacitka()
    End Sub
    Private Sub ChkDopravaDen_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDopravaDen_6.CheckedChanged
        Set_Tlacitka()
    End Sub
    Private Sub ChkDopravaDen_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDopravaDen_7.CheckedChanged
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Re-applies the slot states and then reloads the lists and saved selections through
    ''' GetDopravy. The reload replaces the index-0 resets just made and any unsaved transport or
    ''' delivery choices with the stored values.
    ''' </summary>
    Private Sub Opt_Uhrada_Hotove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
        GetDopravy()
    End Sub
    Private Sub Opt_Uhrada_Prevodem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
        GetDopravy()
    End Sub
    ''' <summary>
    ''' Only re-applies the slot states; unlike the two Opt_Uhrada handlers above, nothing is
    ''' reloaded from the database.
    ''' </summary>
    Private Sub Opt_Splatnost_Obecna_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    Private Sub Opt_Splatnost_Individual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    Private Sub Opt_Uhrada_Kartou_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    Private Sub Opt_Uhrada_Predem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Thin wrapper around Nacist2. Since Nacist2 has no Try, a database error here propagates to
    ''' the event handler that called it.
    ''' </summary>
    Private Sub GetDopravy()
        Nacist2()
    End Sub
    ''' <summary>
    ''' Like the other option handlers without a reload, it only recomputes enabled states and the
    ''' transport resets through Set_Tlacitka.
    ''' </summary>
    Private Sub OptNaFakturu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    Private Sub OptNaDodaciList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' The three handlers from here to the end likewise only rerun Set_Tlacitka, so the stored
    ''' selections of checked slots stay as they are.
    ''' </summary>
    Private Sub optFakturaceMesicne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    Private Sub optFakturaceTydne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    Private Sub optFakturacedenne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

End Class
