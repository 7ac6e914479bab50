' Shows licence records from GLOBAL_Tasks in a grid, together with each record's partner, the
' summed prices still in force and a readable billing schedule, and lets the user add, edit,
' delete or manually run them. Nacist builds the SQL in layers: the base query, then a partner
' filter chosen by the user's licence role, then the search bar's filter, then the ordering, and
' loads the result into Grd. The grid's InitializeLayout and InitializeRow handlers then format
' that result, filling in the icon and schedule placeholder columns row by row. Add, Edit and
' Delete change data through the frmLicence dialog or direct SQL, and each calls Nacist again
' afterwards. SetButtonLayout runs after every load and every selection change.
Imports Core.NETCore.Users.User

Imports Ixleza.Controls
Imports Ixleza.Controls.Enums

Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.CurrentConnection
Imports Core.CurrentConnection.mdCurrent
Imports Core.GlobalEnums.User


Public Class frmLicenceManager

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The second arguments match the Popis and Odberatel aliases in the query built by Nacist,
        ' so those aliases must stay in step with these calls.
        Me.IFormMainBar1.AddSearchColumn("Popis licence", "Popis")
        Me.IFormMainBar1.AddSearchColumn("Odběratel", "Odberatel")

    End Sub

    ''' <summary>
    ''' Called on form load, on search, on refresh, and after every add, edit or delete, so it is
    ''' the single place where the grid's contents are rebuilt.
    ''' </summary>
    Sub Nacist()
        Try
            Dim qry As String
            'Nastavime vypocty
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena", Core.IxleZaGrid.SummaryField.SummaryFormat.bz_Kod)
            ' The Licence subquery sums only the lines whose InvoiceTo is empty or not yet passed.
            ' For example, lines of 100 and 50 where the 50 line expired yesterday give Cena 100.
            ' A licence with no such lines gets NULL through the LEFT JOIN. ActiveIco and Plann
            ' are empty placeholders for InitializeRow to fill. The first ten columns, ID through
            ' Active, are hidden by position in InitializeLayout, so inserting a column before
            ' Active changes which ones are hidden.
            qry = "SELECT          GLOBAL_Tasks.ID, " & _
                                        "						GLOBAL_Tasks.ID_Ukol,  " & _
                                            "						GLOBAL_Tasks.ID_Typ,  " & _
                                            "						GLOBAL_Tasks.LIC_IDPartner as IDPartner, " & _
                                        "						GLOBAL_Tasks.DenTydne,  " & _
                                        "						GLOBAL_Tasks.Den,  " & _
                                        "						GLOBAL_Tasks.Mesic,  " & _
                                        "						GLOBAL_Tasks.Hodina,  " & _
                                        "						GLOBAL_Tasks.Minuta,  " & _
                                        "						GLOBAL_Tasks.Active,  " & _
                                        "						v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                                            "						GLOBAL_Tasks.Popis as Popis,  " & _
                                            "						Licence.Cena, " & _
                                            "						'" & Core.NETCore.WorldRegions.Currency.Currency.Zkratka & "' as Mena , " & _
                                            "						Licence.CenaCizi, " & _
                                            "						Meny.Val_2 as MenaCizi,  " & _
                                            "						'' as ActiveIco, " & _
                                            "						'' as Plann   FROM" & _
                                            "					GLOBAL_Tasks with (nolock)  " & _
                                            "						LEFT JOIN " & _
                                            "						a_Ciselnik Meny ON Meny.ID=GLOBAL_Tasks.LIC_IDMena " & _
                                            "						LEFT JOIN " & _
                                            "						(SELECT Sum(Cena_Celkem_PoSleve_Cizi) as CenaCizi, Sum(Cena_Celkem_PoSleve) as Cena, ID_Licence FROM GLOBAL_Tasks_Licences WHERE InvoiceTo is null OR InvoiceTo >= GetDate() GROUP BY ID_Licence) Licence " & _
                                            "						ON Licence.ID_Licence= GLOBAL_Tasks.ID " & _
                                            "						LEFT JOIN v_KONTAKTY_Nazev ON v_KONTAKTY_Nazev.ID=GLOBAL_Tasks.LIC_IDPartner " & _
                                            "						LEFT JOIN " & _
                                            "						SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID=GLOBAL_Tasks.LIC_IDPartner WHERE" & _
                                            "					isnull(GLOBAL_Tasks.ID_Sada, -1 ) = -1  AND " & _
                                            "						isnull(GLOBAL_Tasks.IDTaskType,0) = " & 110 & "   "


            ' Each branch wraps the base query as derived table DTBL so that the filter can use
            ' the alias IDPartner. If RoleOption returns a value not listed here, the query stays
            ' unfiltered, just as for Admin.
            Select Case RoleOption(mdCurrent.User.ID, RoleSectionFilter.Licence)
                Case RoleSectionOption.Admin
                    qry = "SELECT * FROM (" & qry & ") DTBL   "
                Case RoleSectionOption.SameUser
                    ' A partner passes if the user owns the contact, or if it is the ID_Centraly
                    ' of an establishment (Je_Provozovna = 1) that the user owns. The user ID is
                    ' concatenated into the SQL as a number.
                    qry = "SELECT * FROM (" & qry & ") DTBL  " & _
                        "WHERE IDPartner IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND ID_Vlastnik=" & mdCurrent.User.ID & " " & _
                        "UNION SELECT ID FROM SYSTEM_Kontakty WHERE ID_Vlastnik=" & mdCurrent.User.ID & ") "
                Case RoleSectionOption.SameStredisko
                    ' Same rule as SameUser, but ownership is judged by the session's stredisko
                    ' instead of the user.
                    qry = "SELECT * FROM (" & qry & ") DTBL  " & _
                        "WHERE IDPartner IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
                        "UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                Case RoleSectionOption.StrediskoSkupina
                    ' The stredisko set is the session's stredisko plus every stredisko linked to
                    ' it in PROVOZOVNY_PripojeneStrediska. For example, session stredisko 5 linked
                    ' to 7 and 9 gives IN (5, 7, 9).
                    qry = "SELECT * FROM (" & qry & ") DTBL  " & _
                        "WHERE IDPartner IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
                        "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & mdCurrent.GetCurrentSessionInfo.IDStredisko & ") " & _
                    "UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
                        "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & mdCurrent.GetCurrentSessionInfo.IDStredisko & ") ) "
                Case RoleSectionOption.OwnStredisko
                    ' Uses the stredisko assigned to the user through IDStredisko rather than the
                    ' session's stredisko.
                    qry = "SELECT * FROM (" & qry & ") DTBL  " & _
                                        "WHERE IDPartner IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & IDStredisko(mdCurrent.User.ID) & " " & _
                                            "UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & IDStredisko(mdCurrent.User.ID) & ") "
                Case RoleSectionOption.StrediskoSkupinaOwned
                    ' Group variant of OwnStredisko: the user's own stredisko plus the ones linked
                    ' to it.
                    qry = "SELECT * FROM (" & qry & ") DTBL  " & _
                                                            "WHERE IDPartner IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & IDStredisko(mdCurrent.User.ID) & " " & _
                                                                "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & IDStredisko(mdCurrent.User.ID) & ") " & _
                                                            "UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & IDStredisko(mdCurrent.User.ID) & " " & _
                                                                "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & IDStredisko(mdCurrent.User.ID) & ") ) "
            End Select

            ' The search bar's text filter is applied here, after the role filter, so a search can
            ' only narrow the rows the role already allows.
            qry = Me.IFormMainBar1.SQL_GetTextQry(qry)
            ' The query is wrapped once more because SQL Server does not accept ORDER BY inside a
            ' derived table without TOP, so the sort has to sit on the outermost query.
            qry = "SELECT * FROM (" & qry & ") DTBL  " & _
                        "ORDER BY		Odberatel "
            Me.Grd.LoadData(qry, False)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            ' Runs even after an error, so the toolbar state always matches what the grid holds
            ' after a load attempt.
            Me.SetButtonLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Any exception here is swallowed, so one missing column name stops the remaining formatting
    ''' without telling the user.
    ''' </summary>
    Private Sub GrdLinky_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try
            ' Lets the user sort by several columns at once by clicking the headers.
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            With e.Layout.Bands(0)


                e.Layout.Bands(0).Columns(0).Hidden = True
                e.Layout.Bands(0).Columns(1).Hidden = True
                e.Layout.Bands(0).Columns(2).Hidden = True
                e.Layout.Bands(0).Columns(3).Hidden = True
                e.Layout.Bands(0).Columns(4).Hidden = True
                e.Layout.Bands(0).Columns(5).Hidden = True
                e.Layout.Bands(0).Columns(6).Hidden = True
                e.Layout.Bands(0).Columns(7).Hidden = True
                e.Layout.Bands(0).Columns(8).Hidden = True
                e.Layout.Bands(0).Columns(9).Hidden = True

                'Viditelne sloupce
                With .Columns("Odberatel")
                    .header.caption = "Odběratel"
                    .width = 250
                    .CellAppearance.FontData.bold = Infragistics.Win.DefaultableBoolean.True
                End With

                With .Columns("Popis")
                    .header.caption = "Popis licence"
                    .width = 150
                End With

                With .Columns("Cena")
                    ' The trailing line break makes this header two lines tall, the same height as
                    ' the CenaCizi header.
                    .header.caption = "Celkem platné" & vbNewLine
                    .Format = "# ### ##0.00"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .width = 70
                End With

                With .Columns("Mena")
                    .header.caption = ""

                    ' Setting MinWidth and MaxWidth to the same value fixes the currency column at
                    ' 40 pixels.
                    .width = 40
                    .MinWidth = 40
                    .MaxWidth = 40
                End With

                With .Columns("CenaCizi")
                    .header.caption = "Celkem platné" & vbNewLine & "(cizí měna)"
                    .Format = "# ### ##0.00"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .width = 70
                End With

                With .Columns("MenaCizi")
                    .header.caption = ""

                    .width = 40
                    .MinWidth = 40
                    .MaxWidth = 40
                End With

                With .Columns("Plann")
                    .header.caption = "Automatická fakturace"
                    .width = 120

                End With

                ' ActiveIco cells hold only an image and no text, so row filtering is switched off
                ' and the width is locked at 20 pixels.
                .Columns("ActiveIco").Header.Caption = ""
                .Columns("ActiveIco").Header.Appearance.Image = Nothing
                .Columns("ActiveIco").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("ActiveIco").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("ActiveIco").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("ActiveIco").Width = 20
                .Columns("ActiveIco").MinWidth = 20
                .Columns("ActiveIco").MaxWidth = 20
                .Columns("ActiveIco").LockedWidth = True

            End With

            ' Applied after the defaults above, so a saved layout stored under this key overrides
            ' them.
            Me.CtlVzhled1.GridLayout.LoadVzhled(Grd, "LICENCE_MANAGER_7_1_384")

        Catch

        End Try

    End Sub

    Private Sub GrdLinky_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            'Vytvorime ikony
            If Not Me.Grd.DisplayLayout.Appearances.Exists("IsOnline") Then
                Dim appearance0 As New Infragistics.Win.Appearance("IsOnline")
                appearance0.Image = My.Resources.online_16
                Me.Grd.DisplayLayout.Appearances.Add(appearance0)
            End If


            If Not Me.Grd.DisplayLayout.Appearances.Exists("IsOffline") Then
                Dim appearance1 As New Infragistics.Win.Appearance("IsOffline")
                appearance1.Image = My.Resources.offline_16
                Me.Grd.DisplayLayout.Appearances.Add(appearance1)
            End If

            ' Appending "" turns a NULL into an empty string, and Val of that is 0, so a NULL
            ' Active shows the offline icon just like 0.
            If Val(e.Row.Cells("Active").Value & "") = 1 Then
                e.Row.Cells("ActiveIco").Appearance = Me.Grd.DisplayLayout.Appearances.Item("IsOnline")
            Else
                e.Row.Cells("ActiveIco").Appearance = Me.Grd.DisplayLayout.Appearances.Item("IsOffline")
            End If

            'Zpracovani planu
            Dim den_naz = ""
            Dim msk = ""

            ' Values 1 to 4 give daily, weekly, monthly and yearly texts. Any other ID_Typ leaves
            ' msk empty, so Plann stays blank. Example: ID_Typ 4 with Den 15, Mesic 3, Hodina 8
            ' and Minuta 0 gives "Každý rok - 15.3 v 8 hodin a 0 minut."
            Select Case Val(e.Row.Cells("ID_Typ").Value & "")

                Case 1
                    msk = "Každý den v " & Val(e.Row.Cells("Hodina").Value & "") & " hodin a " & Val(e.Row.Cells("Minuta").Value & "") & " minut."

                Case 2
                    Dim den_naz_den = ""
                    ' DenTydne 1 means Monday and 7 means Sunday; any value outside 1 to 7 is
                    ' shown as "---".
                    Select Case Val(e.Row.Cells("DenTydne").Value & "")
                        Case 1
                            den_naz_den = "pondělí"

                        Case 2
                            den_naz_den = "úterý"

                        Case 3
                            den_naz_den = "středa"

                        Case 4
                            den_naz_den = "čtvrtek"

                        Case 5
                            den_naz_den = "pátek"

                        Case 6
                            den_naz_den = "sobota"

                        Case 7
                            den_naz_den = "neděle"

                        Case Else
                            den_naz_den = "---"

                    End Select

                    msk = "Každý týden - " & den_naz_den & " v " & Val(e.Row.Cells("Hodina").Value & "") & " hodin a " & Val(e.Row.Cells("Minuta").Value & "") & " minut."

                Case 3
                    msk = "Každý měsíc - " & Val(e.Row.Cells("Den").Value & "") & ". v " & Val(e.Row.Cells("Hodina").Value & "") & " hodin a " & Val(e.Row.Cells("Minuta").Value & "") & " minut."

                Case 4
                    msk = "Každý rok - " & Val(e.Row.Cells("Den").Value & "") & "." & Val(e.Row.Cells("mesic").Value & "") & " v " & Val(e.Row.Cells("Hodina").Value & "") & " hodin a " & Val(e.Row.Cells("Minuta").Value & "") & " minut."

            End Select

            ' Writes the text into Plann, the placeholder column that the query returns empty.
            e.Row.Cells("Plann").Value = msk


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

    End Sub

    Public Sub Add()

        ' The partner picker returns a partner ID. Zero or less means nothing was chosen, and then
        ' no dialog opens.
        Dim partner = Core.NETCore.Partneri.Partner.GetNew.List

        If partner > 0 Then

            ' The new GLOBAL_Tasks ID is reserved before the dialog opens and is passed in
            ' together with the chosen partner.
            Dim frm = New frmLicence(Core.NETCore.Database.NewID("GLOBAL_Tasks"), partner, Ixleza.Controls.Enums.OpenModeList.novy_zaznam)
            ' The grid is reloaded and the event logged only when the dialog returns OK;
            ' cancelling changes nothing here.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Nacist()
                Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.Licence_pridana)
            End If

        End If

    End Sub

    Public Sub Edit()
        ' Takes the ID and the IDPartner column of the grid's selected row. It is reached both
        ' from the toolbar and from the grid's own OnEdit event.
        Dim frm = New frmLicence(Me.Grd.SelectedID, Me.Grd.SelectedID("IDPartner"), Ixleza.Controls.Enums.OpenModeList.editovat_zaznam)

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Nacist()
            Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.Licence_zmena)

        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation first, then deletes every selected row in turn. The event is logged
    ''' only if every delete succeeds, because an exception jumps to Catch before the AddEvent call.
    ''' </summary>
    Public Sub Delete()
        Try
            If MsgboxTranslated("Opravdu odstranit vybrané licence?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            For x = 0 To Me.Grd.Selected.Rows.Count - 1


                ' The vbTab pieces are only whitespace. The batch holds two statements sharing
                ' @ID, removing the task row and its GLOBAL_Tasks_Licences lines in one round
                ' trip.
                Dim qry = "DELETE" & vbTab & vbTab & _
                    vbTab & vbTab & "GLOBAL_Tasks WHERE" & vbTab & vbTab & _
                    vbTab & vbTab & "ID=@ID " & _
                    "DELETE" & vbTab & vbTab & _
                    vbTab & vbTab & "GLOBAL_Tasks_Licences " & _
                    "WHERE" & vbTab & vbTab & _
                    vbTab & vbTab & "ID_Licence=@ID " & _
                    " "

                'vyhledame
                Dim cmd As New SqlClient.SqlCommand(qry, Connection)
                ' Each row gets its own command, so the ID is bound as a parameter rather than
                ' concatenated into the SQL.
                cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(x).Cells("ID").Value)
                'cekame
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            Next
            Me.Nacist()

            'log
            Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.Licence_odebrana)

        Catch ex As Exception
            'chyba pri vymazani polozky
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            ' Reloading here too makes the grid drop rows that were already deleted before the
            ' failure.
            Me.Nacist()
        End Try


    End Sub

    ''' <summary>
    ''' Raised from the toolbar and handled by this form's own handler,
    ''' ctlEDIAutomatedTasks_RunTask; other subscribers to the event receive it as well.
    ''' </summary>
    Public Event RunTask(ByVal ID As Integer)

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Me.Add()
            Case "Edit"

                Me.Edit()
            Case "Delete"

                Me.Delete()
            Case "RunTask"

                ' The "RunTask" and "Run" keys do the same thing, but only "Run" is enabled or
                ' disabled by SetButtonLayout.
                RaiseEvent RunTask(Grd.SelectedID)

            Case "Aktualizovat"
                Me.Nacist()
            Case "Run"

                RaiseEvent RunTask(Grd.SelectedID)

        End Select
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Me.Edit()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        'nastaveni vzhledu buttonu (enabled/disabled)
        SetButtonLayout()
    End Sub

    Private Sub SetButtonLayout()
        'nastaveni vzhledu buttonu (enabled/disabled)
        If Me.Grd.Selected.Rows.Count = 1 Then
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Run").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Run").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub ctlEDIAutomatedTasks_RunTask(ByVal ID As Integer) Handles Me.RunTask
        ' Only supervisors may start a run. Everyone else gets an informational message, and the
        ' scheduler is never created.
        If mdCurrent.User.IsSupervisor Then
            Dim _Scheduller As New Core.NETCore.TaskScheduller.TaskSchedullerManager
            ' ID is the GLOBAL_Tasks ID of the selected licence row, passed on through the RunTask
            ' event.
            _Scheduller.RunTaskSet(ID, False)
        Else
            MsgboxTranslated("Manuální spuštění fakturace licencí může provést pouze správce.", MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IFormMainBar1.OnSearch
        ' Every search rebuilds the whole query, including the role filter, rather than filtering
        ' the rows already loaded.
        Me.Nacist()
    End Sub

    Private Sub frmLicenceManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid's layout and row handlers fire during this first load, so the columns are
        ' formatted before the form is shown.
        Nacist()
    End Sub

End Class
