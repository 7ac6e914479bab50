' Moves three kinds of quantity differences recorded for one document's acceptance rows
' (DOKLADY_Prejimka joined to DOKLADY_Polozky) into warehouses the user picks, by creating
' warehouse transfers. The constructor stores the document ID and calls Nacist. Nacist fills the
' three warehouse combos, then runs the Test_ methods, which count pending rows per category and
' enable only the checkboxes that have work. On OK, each checked category runs its Prevest_
' method. That method builds one transfer, adds an item per pending row and marks the row with
' that category's Prevedeno flag so later counts and transfers skip it. Every query reads
' iIDDoklad and uses the shared Database.Connection.
Imports Core
Imports Core.NETCore
Imports Ixleza.Controls

Public Class FrmPrevodChyb
    ''' <summary>
    ''' Document whose acceptance rows every query filters on; it is concatenated straight into each
    ''' WHERE clause as a number.
    ''' </summary>
    Private iIDDoklad As Integer = -1

    Public Sub New (ByVal IDDoklad As Integer)
        InitializeComponent()

        ' Must be set before Nacist, because the Test_ queries run inside Nacist and read this
        ' field.
        Me.iIDDoklad = IDDoklad

        Me.Nacist()
    End Sub

    ''' <summary>
    ''' Loads the dialog state; the order matters because SetTlacitka depends on the checkbox states
    ''' that the Test_ methods have just set.
    ''' </summary>
    Private Sub Nacist()
        ' SelectID preselects the default warehouse stored in settings for each category, so the
        ' user usually only confirms the target.
        Warehouse.UI.SeznamSkladu(CboNedodane, New Warehouse.UI.WarehouseListOptions With {.SelectID = Setting.SettingForProvozovnyStrediskaSklady.SkladNedodaneZbozi})
        Warehouse.UI.SeznamSkladu(CboNeobjednane, New Warehouse.UI.WarehouseListOptions With {.SelectID = Setting.SettingForProvozovnyStrediskaSklady.SkladNeobjednaneZbozi})
        Warehouse.UI.SeznamSkladu(CboPoskozene, New Warehouse.UI.WarehouseListOptions With {.SelectID = Setting.SettingForProvozovnyStrediskaSklady.SkladPoskozeneZbozi})

        Me.Test_Nedodane()
        Me.Test_Neobjednane()
        Me.Test_Poskozene()

        ' When no category has pending rows, OK is disabled and only Storno remains. If at least
        ' one box is enabled, OK stays enabled even though every box starts unchecked.
        If chkPoskozene.Enabled = False And chkNeobjednane.Enabled = False And chkNedodane.Enabled = False Then
            Me.BtnOK.Enabled = False
        End If

        ' The Test_ methods always leave Checked False, so this initially disables all three
        ' combos until the user ticks a box.
        Me.SetTlacitka()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Disables the buttons and the panel first so a second click cannot start another run
        ' while the synchronous work below holds the UI thread.
        BtnOK.Enabled = False

        FrmPrevodChyb_Fill_Panel.Enabled = False
        BtnStorno.Enabled = False

        ' Lets the disabled controls and the wait cursor repaint before the long database loops
        ' block message processing.
        Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)

        Application.DoEvents()

        ' Categories run independently in the order Nedodane, Neobjednane, Poskozene, and each
        ' creates its own transfer. Unchecked ones are skipped entirely.
        If chkNedodane.Checked = True Then
            Me.Prevest_Nedodane()
        End If
        If chkNeobjednane.Checked = True Then
            Me.Prevest_Neobjednane()
        End If
        If chkPoskozene.Checked = True Then
            Me.Prevest_Poskozene()
        End If

        Application.DoEvents()

        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)

        Application.DoEvents()

        ' Shown once after whatever ran. That includes a run where a progress cancel stopped a
        ' loop early, or a run where no box was checked.
        UI.MsgboxTranslated(LocalizedString(880), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Transfers shortfalls, meaning rows whose MJ_Rozdil is below zero and whose Prevedeno_A and
    ''' Ignorovat_A are unset. A first query gets the row count for the progress total, and a second
    ''' query with the same filter returns the rows themselves.
    ''' </summary>
    Private Sub Prevest_Nedodane()
        Dim SQL_Command As SqlClient.SqlCommand
        Dim SQL_Reader As SqlClient.SqlDataReader
        Dim lIDPrevodka As Integer

        Dim iCelkem As Integer = 0
        Dim iRadek As Integer = 0

        SQL_Command = New SqlClient.SqlCommand("SELECT     count(*) as cid" & _
                " FROM       DOKLADY_Prejimka with (nolock) INNER JOIN " & _
                "           DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka=DOKLADY_Polozky.ID" & _
                " WHERE      DOKLADY_Polozky.PrijmutoNaSklad=1 AND isnull(DOKLADY_Prejimka.Prevedeno_A,0)=0 AND " & _
                "           isnull(DOKLADY_Prejimka.MJ_Rozdil,0.0) < 0.0 AND " & _
                "           ID_SkladKarta>0 AND isnull(DOKLADY_Prejimka.Ignorovat_A,0)=0 AND " & _
                "           DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad, Database.Connection)

        ' Appending "" and passing the result through Val turns a null or empty scalar into 0, so
        ' the progress total is never an error value.
        iCelkem = Val(SQL_Command.ExecuteScalar & "")

        Database.Close(SQL_Command)

        ' The WHERE clause must stay equivalent to the count query above; otherwise the progress
        ' total and the number of rows read drift apart. abs makes a shortfall of -3 into a
        ' transfer quantity of 3.
        SQL_Command = New SqlClient.SqlCommand("SELECT     DOKLADY_Polozky.ID_SkladKarta, " & _
                 "           DOKLADY_Polozky.ID_Produkt, " & _
                 "           DOKLADY_Prejimka.ID, " & _
                 "           abs(isnull(DOKLADY_Prejimka.MJ_Rozdil,0.0)) as Rozdil" & _
                 " FROM       DOKLADY_Prejimka with (nolock) INNER JOIN " & _
                 "           DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka=DOKLADY_Polozky.ID" & _
                 " WHERE      DOKLADY_Polozky.PrijmutoNaSklad=1 AND isnull(DOKLADY_Prejimka.Prevedeno_A,0)=0 AND " & _
                 "           isnull(DOKLADY_Prejimka.MJ_Rozdil,0.0) < 0.0 AND isnull(DOKLADY_Prejimka.Ignorovat_A,0)=0 AND " & _
                 "           ID_SkladKarta>0 AND " & _
                 "           DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad, Database.Connection)

        SQL_Reader = SQL_Command.ExecuteReader
        ' The transfer header is created before the first Read. One header is therefore created
        ' even when the reader returns no rows or the user cancels on the first row. Its source is
        ' the session warehouse and its target is the warehouse chosen in CboNedodane.
        lIDPrevodka = Warehouse.Transfer.Create(CurrentConnection.GetCurrentSessionInfo, CurrentConnection.GetCurrentSessionInfo.IDSklad, CboNedodane.SelectedItem.DataValue, LocalizedString(1144) & " : " & Doklady.Prijate.Doklad.CisloInterni(iIDDoklad))

        Do While SQL_Reader.Read
            iRadek = iRadek + 1

            Dim Cancel As Boolean = False
            ' Cancel is read after the progress call. When it comes back True, the loop exits
            ' before creating the item for the current row.
            UserInterface.MainForm.GetNew.RaiseProgress(iCelkem, iRadek, LocalizedString(1145), Cancel, True)
            If Cancel = True Then
                Exit Do    'Pokud zmackne dialog uzivatel cancel.
            Else

                ' The item's source warehouse is looked up from the stock card itself rather than
                ' taken from the session, and the quantity string is converted with
                ' Database.cSysnum.
                Warehouse.Transfer.CreateItem(CurrentConnection.GetCurrentSessionInfo, lIDPrevodka, Val(SQL_Reader("ID_SkladKarta") & ""), Warehouse.SkladoveKarty.Karta.IDSklad(Val(SQL_Reader("ID_SkladKarta") & "")), CboNedodane.SelectedItem.DataValue, Database.cSysnum(SQL_Reader("Rozdil") & ""), LocalizedString(1146))
            End If

            ' Reached only when the loop was not exited, so only rows that received a transfer
            ' item are marked. Rows left after a cancel stay pending and appear again next time.
            Me.SetPrevedenoA(Val(SQL_Reader("ID") & ""))
        Loop

        ' Runs after a normal end or a cancel, closing the reader before the progress display is
        ' reset.
        Database.Close(SQL_Reader, SQL_Command)

        UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    ''' <summary>
    ''' Same pattern for damaged goods: rows with MJ_Poskozeno above zero and Prevedeno_B and
    ''' Ignorovat_B unset go to the CboPoskozene warehouse. MJ_Poskozeno is used as stored, with no
    ''' abs, because the filter already guarantees it is positive; for example 2.5 damaged becomes a
    ''' 2.5 item.
    ''' </summary>
    Private Sub Prevest_Poskozene()
        Dim SQL_Command As SqlClient.SqlCommand
        Dim SQL_Reader As SqlClient.SqlDataReader
        Dim lIDPrevodka As Integer

        Dim iCelkem As Integer = 0
        Dim iRadek As Integer = 0

        SQL_Command = New SqlClient.SqlCommand("SELECT     count(*) as cid" & _
                " FROM       DOKLADY_Prejimka with (nolock) INNER JOIN " & _
                "           DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka=DOKLADY_Polozky.ID" & _
                " WHERE      DOKLADY_Polozky.PrijmutoNaSklad=1 AND isnull(DOKLADY_Prejimka.Prevedeno_B,0)=0 AND " & _
                "           isnull(DOKLADY_Prejimka.MJ_Poskozeno,0.0) > 0.0 AND isnull(DOKLADY_Prejimka.Ignorovat_B,0)=0 AND " & _
                "           ID_SkladKarta>0 AND " & _
                "           DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad, Database.Connection)

        iCelkem = Val(SQL_Command.ExecuteScalar & "")

        Database.Close(SQL_Command)

        ' Must match the count query's filter so iCelkem equals the number of rows the loop reads.
        SQL_Command = New SqlClient.SqlCommand("SELECT     DOKLADY_Polozky.ID_SkladKarta, " & _
                 "           DOKLADY_Polozky.ID_Produkt, " & _
                 "           DOKLADY_Prejimka.ID, " & _
                 "           DOKLADY_Prejimka.MJ_Poskozeno" & _
                 " FROM       DOKLADY_Prejimka with (nolock) INNER JOIN " & _
                 "           DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka=DOKLADY_Polozky.ID" & _
                 " WHERE      DOKLADY_Polozky.PrijmutoNaSklad=1 AND isnull(DOKLADY_Prejimka.Prevedeno_B,0)=0 AND " & _
                 "           isnull(DOKLADY_Prejimka.MJ_Poskozeno,0.0) > 0.0 AND isnull(DOKLADY_Prejimka.Ignorovat_B,0)=0 AND " & _
                 "           ID_SkladKarta>0 AND " & _
                 "           DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad, Database.Connection)

        SQL_Reader = SQL_Command.ExecuteReader
        ' As with shortfalls, the header exists before any row is read, so a run with zero rows
        ' still creates an empty transfer.
        lIDPrevodka = Warehouse.Transfer.Create(CurrentConnection.GetCurrentSessionInfo, CurrentConnection.GetCurrentSessionInfo.IDSklad, CboPoskozene.SelectedItem.DataValue, LocalizedString(1147) & " : " & Doklady.Prijate.Doklad.CisloInterni(iIDDoklad))

        Do While SQL_Reader.Read
            iRadek = iRadek + 1

            Dim Cancel As Boolean = False
            UserInterface.MainForm.GetNew.RaiseProgress(iCelkem, iRadek, LocalizedString(1148), Cancel, True)
            If Cancel = True Then
                Exit Do    'Pokud zmackne dialog uzivatel cancel.
            Else

                Warehouse.Transfer.CreateItem(CurrentConnection.GetCurrentSessionInfo, lIDPrevodka, Val(SQL_Reader("ID_SkladKarta") & ""), Warehouse.SkladoveKarty.Karta.IDSklad(Val(SQL_Reader("ID_SkladKarta") & "")), CboPoskozene.SelectedItem.DataValue, Database.cSysnum(SQL_Reader("MJ_Poskozeno") & ""), LocalizedString(1149))
            End If

            ' Marking uses flag B only, so the same acceptance row can still be picked up by the
            ' other two categories.
            Me.SetPrevedenoB(Val(SQL_Reader("ID") & ""))
        Loop

        Database.Close(SQL_Reader, SQL_Command)

        UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    ''' <summary>
    ''' Same pattern for unordered goods: rows with MJ_RozdilObjednavka above zero and Prevedeno_C
    ''' and Ignorovat_C unset go to the CboNeobjednane warehouse. abs leaves the already positive
    ''' quantity unchanged.
    ''' </summary>
    Private Sub Prevest_Neobjednane()
        Dim SQL_Command As SqlClient.SqlCommand
        Dim SQL_Reader As SqlClient.SqlDataReader
        Dim lIDPrevodka As Integer

        Dim iCelkem As Integer = 0
        Dim iRadek As Integer = 0

        SQL_Command = New SqlClient.SqlCommand("SELECT     count(*) as cid" & _
                " FROM       DOKLADY_Prejimka with (nolock) INNER JOIN " & _
                "           DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka=DOKLADY_Polozky.ID" & _
                " WHERE      DOKLADY_Polozky.PrijmutoNaSklad=1 AND isnull(DOKLADY_Prejimka.Prevedeno_C,0)=0 AND " & _
                "           isnull(DOKLADY_Prejimka.MJ_RozdilObjednavka,0.0) > 0.0 AND " & _
                "           ID_SkladKarta>0 AND isnull(DOKLADY_Prejimka.Ignorovat_C,0)=0 AND " & _
                "           DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad, Database.Connection)

        iCelkem = Val(SQL_Command.ExecuteScalar & "")

        Database.Close(SQL_Command)

        SQL_Command = New SqlClient.SqlCommand("SELECT     DOKLADY_Polozky.ID_SkladKarta, " & _
                 "           DOKLADY_Polozky.ID_Produkt, " & _
                 "           DOKLADY_Prejimka.ID, " & _
                 "           abs(isnull(DOKLADY_Prejimka.MJ_RozdilObjednavka,0.0)) as Rozdil" & _
                 " FROM       DOKLADY_Prejimka with (nolock) INNER JOIN " & _
                 "           DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka=DOKLADY_Polozky.ID" & _
                 " WHERE      DOKLADY_Polozky.PrijmutoNaSklad=1 AND isnull(DOKLADY_Prejimka.Prevedeno_C,0)=0 AND isnull(DOKLADY_Prejimka.Ignorovat_C,0)=0 AND " & _
                 "           isnull(DOKLADY_Prejimka.MJ_RozdilObjednavka,0.0) > 0.0 AND isnull(DOKLADY_Prejimka.Ignorovat_C,0)=0 AND " & _
                 "           ID_SkladKarta>0 AND " & _
                 "           DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad, Database.Connection)

        SQL_Reader = SQL_Command.ExecuteReader
        ' Header text combines a localized label with the document's internal number, as in the
        ' other two categories.
        lIDPrevodka = Warehouse.Transfer.Create(CurrentConnection.GetCurrentSessionInfo, CurrentConnection.GetCurrentSessionInfo.IDSklad, CboNeobjednane.SelectedItem.DataValue, LocalizedString(1150) & " : " & Doklady.Prijate.Doklad.CisloInterni(iIDDoklad))

        Do While SQL_Reader.Read
            iRadek = iRadek + 1

            Dim Cancel As Boolean = False
            UserInterface.MainForm.GetNew.RaiseProgress(iCelkem, iRadek, LocalizedString(1151), Cancel, True)
            If Cancel = True Then
                Exit Do    'Pokud zmackne dialog uzivatel cancel.
            Else

                Warehouse.Transfer.CreateItem(CurrentConnection.GetCurrentSessionInfo, lIDPrevodka, Val(SQL_Reader("ID_SkladKarta") & ""), Warehouse.SkladoveKarty.Karta.IDSklad(Val(SQL_Reader("ID_SkladKarta") & "")), CboNeobjednane.SelectedItem.DataValue, Database.cSysnum(SQL_Reader("Rozdil") & ""), LocalizedString(1152))
            End If

            ' Flag C is set per row only when its item was created, matching the cancel behaviour
            ' of the other two loops.
            Me.SetPrevedenoC(Val(SQL_Reader("ID") & ""))
        Loop

        Database.Close(SQL_Reader, SQL_Command)

        UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    ''' <summary>
    ''' Counts pending shortfall rows and totals their quantity for the label, using the same filter
    ''' as Prevest_Nedodane. Aggregate without GROUP BY returns one row even when nothing matches.
    ''' For example, rows of -2 and -1.5 give cid 2 and MJ 3.5.
    ''' </summary>
    Private Sub Test_Nedodane()
        Dim SQL_Command As SqlClient.SqlCommand
        Dim SQL_Reader As SqlClient.SqlDataReader


        SQL_Command = New SqlClient.SqlCommand("SELECT     count(DOKLADY_Prejimka.ID) as cid ," & _
                " abs(Sum(isnull(DOKLADY_Prejimka.MJ_Rozdil,0.0))) as MJ" & _
                " FROM       DOKLADY_Prejimka with (nolock) INNER JOIN " & _
                "           DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka=DOKLADY_Polozky.ID" & _
                " WHERE      DOKLADY_Polozky.PrijmutoNaSklad=1 AND isnull(DOKLADY_Prejimka.Prevedeno_A,0)=0 AND " & _
                "           isnull(DOKLADY_Prejimka.MJ_Rozdil,0.0) < 0.0 AND " & _
                "           ID_SkladKarta>0 AND isnull(DOKLADY_Prejimka.Ignorovat_A,0)=0 AND " & _
                "           DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad, Database.Connection)

        SQL_Reader = SQL_Command.ExecuteReader

        If SQL_Reader.Read() Then
            ' When nothing matches, Sum is null and Val turns MJ into 0, but cid is also 0, so
            ' this branch clears the label instead of showing it.
            If Val(SQL_Reader("cid") & "") > 0 Then
                ' Left unchecked even when work exists, so the user must opt in to each category.
                Me.chkNedodane.Checked = False
                Me.chkNedodane.Enabled = True
                Me.lblNedodane.Text = LocalizedString(1153) & " : " & Val(SQL_Reader("cid") & "") & " (" & Val(SQL_Reader("MJ") & "") & " " & LocalizedString(1154) & ")"
            Else
                Me.chkNedodane.Checked = False
                Me.chkNedodane.Enabled = False
                Me.lblNedodane.Text = ""
            End If
        Else
            Me.chkNedodane.Checked = False
            Me.chkNedodane.Enabled = False
            Me.lblNedodane.Text = ""
        End If

        Database.Close(SQL_Reader, SQL_Command)
    End Sub

    ''' <summary>
    ''' Counts pending damaged rows with the same filter as Prevest_Poskozene. abs of a sum of
    ''' positive values changes nothing; for example 1 and 4 give cid 2 and MJ 5.
    ''' </summary>
    Private Sub Test_Poskozene()
        Dim SQL_Command As SqlClient.SqlCommand
        Dim SQL_Reader As SqlClient.SqlDataReader


        SQL_Command = New SqlClient.SqlCommand("SELECT   count(DOKLADY_Prejimka.ID) as cid ," & _
                " abs(Sum(isnull(DOKLADY_Prejimka.MJ_Poskozeno,0.0))) as MJ" & _
                " FROM       DOKLADY_Prejimka with (nolock) INNER JOIN " & _
                "           DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka=DOKLADY_Polozky.ID" & _
                " WHERE      DOKLADY_Polozky.PrijmutoNaSklad=1 AND isnull(DOKLADY_Prejimka.Prevedeno_B,0)=0 AND " & _
                "           isnull(DOKLADY_Prejimka.MJ_Poskozeno,0.0) > 0.0 AND isnull(DOKLADY_Prejimka.Ignorovat_B,0)=0 AND " & _
                "           ID_SkladKarta>0 AND " & _
                "           DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad, Database.Connection)

        SQL_Reader = SQL_Command.ExecuteReader

        If SQL_Reader.Read() Then
            If Val(SQL_Reader("cid") & "") > 0 Then
                Me.chkPoskozene.Checked = False
                Me.chkPoskozene.Enabled = True
                ' Label shows the row count followed by the summed quantity in parentheses, built
                ' from the same localized texts as the other two categories.
                Me.lblPoskozene.Text = LocalizedString(1153) & " : " & Val(SQL_Reader("cid") & "") & " (" & Val(SQL_Reader("MJ") & "") & " " & LocalizedString(1154) & ")"
            Else
                Me.chkPoskozene.Checked = False
                Me.chkPoskozene.Enabled = False
                Me.lblPoskozene.Text = ""
            End If
        Else
            Me.chkPoskozene.Checked = False
            Me.chkPoskozene.Enabled = False
            Me.lblPoskozene.Text = ""
        End If

        Database.Close(SQL_Reader, SQL_Command)
    End Sub

    ''' <summary>
    ''' Counts pending unordered rows with the same filter as Prevest_Neobjednane; the label and
    ''' checkbox are set exactly as in the other two Test_ methods.
    ''' </summary>
    Private Sub Test_Neobjednane()
        Dim SQL_Command As SqlClient.SqlCommand
        Dim SQL_Reader As SqlClient.SqlDataReader

        
        SQL_Command = New SqlClient.SqlCommand("SELECT    count(DOKLADY_Prejimka.ID) as cid ," & _
                " abs(Sum(isnull(DOKLADY_Prejimka.MJ_RozdilObjednavka,0.0))) as MJ" & _
                " FROM       DOKLADY_Prejimka with (nolock) INNER JOIN " & _
                "           DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka=DOKLADY_Polozky.ID" & _
                " WHERE      DOKLADY_Polozky.PrijmutoNaSklad=1 AND isnull(DOKLADY_Prejimka.Prevedeno_C,0)=0 AND " & _
                "           isnull(DOKLADY_Prejimka.MJ_RozdilObjednavka,0.0) > 0.0 AND " & _
                "           ID_SkladKarta>0 AND isnull(DOKLADY_Prejimka.Ignorovat_C,0)=0 AND " & _
                "           DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad, Database.Connection)

        SQL_Reader = SQL_Command.ExecuteReader

        If SQL_Reader.Read() Then
            If Val(SQL_Reader("cid") & "") > 0 Then
                Me.chkNeobjednane.Checked = False
                Me.chkNeobjednane.Enabled = True
                Me.lblNeobjednane.Text = LocalizedString(1153) & " : " & Val(SQL_Reader("cid") & "") & " (" & Val(SQL_Reader("MJ") & "") & " " & LocalizedString(1154) & ")"
            Else
                Me.chkNeobjednane.Checked = False
                Me.chkNeobjednane.Enabled = False
                Me.lblNeobjednane.Text = ""
            End If
        Else
            Me.chkNeobjednane.Checked = False
            Me.chkNeobjednane.Enabled = False
            Me.lblNeobjednane.Text = ""
        End If

        Database.Close(SQL_Reader, SQL_Command)
    End Sub

    ''' <summary>
    ''' Marks one acceptance row as transferred for shortfalls, which removes it from every later
    ''' Test_Nedodane and Prevest_Nedodane query.
    ''' </summary>
    Private Sub SetPrevedenoA(ByVal ID As Integer)
        Dim SQL_Command As SqlClient.SqlCommand

        SQL_Command = New SqlClient.SqlCommand("UPDATE DOKLADY_Prejimka SET Prevedeno_A=1 where ID=" & ID, Database.Connection)

        SQL_Command.ExecuteNonQuery()

        Database.Close(SQL_Command)
    End Sub
    ''' <summary>
    ''' Same for damaged goods; only flag B changes, so the other categories are unaffected.
    ''' </summary>
    Private Sub SetPrevedenoB(ByVal ID As Integer)
        Dim SQL_Command As SqlClient.SqlCommand

        SQL_Command = New SqlClient.SqlCommand("UPDATE DOKLADY_Prejimka SET Prevedeno_B=1 where ID=" & ID, Database.Connection)

        SQL_Command.ExecuteNonQuery()

        Database.Close(SQL_Command)
    End Sub
    ''' <summary>
    ''' Same for unordered goods; only flag C changes.
    ''' </summary>
    Private Sub SetPrevedenoC(ByVal ID As Integer)
        Dim SQL_Command As SqlClient.SqlCommand

        SQL_Command = New SqlClient.SqlCommand("UPDATE DOKLADY_Prejimka SET Prevedeno_C=1 where ID=" & ID, Database.Connection)

        SQL_Command.ExecuteNonQuery()

        Database.Close(SQL_Command)
    End Sub

    ''' <summary>
    ''' All three checkbox handlers defer to SetTlacitka so that each combo's enabled state follows
    ''' its checkbox.
    ''' </summary>
    Private Sub chkNedodane_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNedodane.CheckedChanged
        Me.SetTlacitka()
    End Sub

    Private Sub chkPoskozene_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPoskozene.CheckedChanged
        Me.SetTlacitka()
    End Sub

    Private Sub chkNeobjednane_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkNeobjednane.CheckedChanged
        Me.SetTlacitka()
    End Sub

    ''' <summary>
    ''' Each combo is enabled exactly when its checkbox is checked. The Prevest_ method of a checked
    ''' category reads that combo's SelectedItem as the target warehouse.
    ''' </summary>
    Private Sub SetTlacitka()
        If chkNedodane.Checked = False Then
            CboNedodane.Enabled = False
        Else
            CboNedodane.Enabled = True
        End If
        If chkNeobjednane.Checked = False Then
            CboNeobjednane.Enabled = False
        Else
            CboNeobjednane.Enabled = True
        End If
        If chkPoskozene.Checked = False Then
            CboPoskozene.Enabled = False
        Else
            CboPoskozene.Enabled = True
        End If
    End Sub
End Class
