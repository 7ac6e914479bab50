' A user control that lists one partner's scheduled EDI tasks in a grid and lets the user add,
' edit, delete, refresh or run them from a toolbar. Nacist(IDPartner) stores the partner ID, which
' both the grid query and the task dialogs use, and then loads the rows. Grid events hide the
' internal columns, build a readable schedule text for each row and set an active or inactive
' icon. A selection change enables the row actions only when exactly one row is selected. After a
' dialog closes with OK, or after a delete, the grid reloads and an application event is
' published.
#Region "Imports"
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Ixleza.Controls.UINcom.Nutils
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Imports Core.NETCore.UI

#End Region
Public Class ctlEDIAutomatedTasks

    ''' <summary>
    ''' -1 means no partner has been loaded yet. Because the query compares isnull(EDI_IDPartner,-1)
    ''' with this value, -1 also matches tasks whose partner is null.
    ''' </summary>
    Private iIDPartner As Integer = -1

    ''' <summary>
    ''' Call this before Add or Edit, because the dialogs receive the stored partner ID.
    ''' </summary>
    Public Sub Nacist(IDPartner As Integer)
        iIDPartner = IDPartner
        Nacist()

    End Sub

    ' Nacitani
    Private Sub Nacist()
        Try

            ' The first nine selected columns, ID through Active, are hidden by position in
            ' InitializeLayout, so their order must stay the same. ActiveIco and Plann are
            ' placeholder columns that InitializeRow fills for each row. Only tasks outside a set
            ' (ID_Sada null or -1) and with IDTaskType 5 are listed. Flags are shown as ANO/NE,
            ' and a missing workplace is shown as '<všechny>'.
            Dim sSQL As String = _
        "SELECT " & _
        "         GLOBAL_Tasks.ID, 						" & _
                 "GLOBAL_Tasks.ID_Ukol,  						" & _
                 "GLOBAL_Tasks.ID_Typ,  						" & _
                 "GLOBAL_Tasks.DenTydne,  						" & _
                 "GLOBAL_Tasks.Den,  						" & _
                 "GLOBAL_Tasks.Mesic,  						" & _
                 "GLOBAL_Tasks.Hodina,  						" & _
                 "GLOBAL_Tasks.Minuta,  						" & _
                 "GLOBAL_Tasks.Active,  						" & _
                 "'' as ActiveIco, 						" & _
                 "'---' as Plann ,  						" & _
                 "Popis as Popis,  						" & _
                 "CASE WHEN isnull(EDI_GetDeliveryNotes,0) = 1 THEN 'ANO' ELSE 'NE' END as DL, 						" & _
                 "CASE WHEN isnull(EDI_GetInvoices,0) = 1 THEN 'ANO' ELSE 'NE' END as FA, 						" & _
                 "CASE WHEN isnull(EDI_AutoCommit,0) = 1 THEN 'ANO' ELSE 'NE' END as Auto, 						" & _
                 "isnull(PROVOZOVNY_CIS_Strediska.Nazev,'<všechny>') as Stredisko  " & _
         "FROM" & _
         "				GLOBAL_Tasks  						" & _
                 "LEFT JOIN 						" & _
                 "PROVOZOVNY_CIS_Strediska with (nolock) ON  PROVOZOVNY_CIS_Strediska.ID=GLOBAL_Tasks.EDI_IDStredisko " & _
        "WHERE			" & _
        "isnull(GLOBAL_Tasks.ID_Sada, -1 ) = -1  AND 						" & _
                                "isnull(IDTaskType,0) = " & 5 & "  AND 						" & _
                                "isnull(EDI_IDPartner,-1)=" & iIDPartner
            Grd.LoadData(sSQL, False)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs even if loading fails, so the toolbar state always matches the current
            ' selection.
            SetButtonLayout()
        End Try
    End Sub
    Private Sub GrdLinky_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' Clicking headers lets the user sort by several columns at once.
            e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            With e.Layout.Bands(0)

                ' Hides ID, ID_Ukol, ID_Typ, DenTydne, Den, Mesic, Hodina, Minuta and Active.
                ' InitializeRow still reads these cells by name.
                e.Layout.Bands(0).Columns.Item(0).Hidden = True
                e.Layout.Bands(0).Columns.Item(1).Hidden = True
                e.Layout.Bands(0).Columns.Item(2).Hidden = True
                e.Layout.Bands(0).Columns.Item(3).Hidden = True
                e.Layout.Bands(0).Columns.Item(4).Hidden = True
                e.Layout.Bands(0).Columns.Item(5).Hidden = True
                e.Layout.Bands(0).Columns.Item(6).Hidden = True
                e.Layout.Bands(0).Columns.Item(7).Hidden = True
                e.Layout.Bands(0).Columns.Item(8).Hidden = True

                e.Layout.Bands(0).Columns("Popis").Header.Caption = "Popis"
                e.Layout.Bands(0).Columns("Plann").Header.Caption = "Naplánování"
                e.Layout.Bands(0).Columns("Plann").Width = 220

                e.Layout.Bands(0).Columns("DL").Width = 35
                e.Layout.Bands(0).Columns("DL").CellAppearance.TextHAlign = HAlign.Center

                e.Layout.Bands(0).Columns("FA").Width = 35
                e.Layout.Bands(0).Columns("FA").CellAppearance.TextHAlign = HAlign.Center

                e.Layout.Bands(0).Columns("Auto").Width = 35
                e.Layout.Bands(0).Columns("Auto").CellAppearance.TextHAlign = HAlign.Center

                ' The icon column has a fixed width of 20, is placed at position 1 and has no
                ' filtering, because it holds only an image.
                With .Columns("ActiveIco")
                    .Header.Caption = ""
                    .Header.Appearance.Image = Nothing
                    .Header.Appearance.ImageHAlign = HAlign.Center
                    .AllowRowFiltering = DefaultableBoolean.[False]
                    .CellAppearance.ImageHAlign = HAlign.Center
                    .Header.VisiblePosition = 1
                    .Width = 20
                    .MinWidth = 20
                    .MaxWidth = 20
                    .LockedWidth = True
                End With
            End With
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GrdLinky_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            ' Both appearances are created once, when the first row initializes, in the grid's
            ' shared collection. Later rows reuse them by key.
            If Not Grd.DisplayLayout.Appearances.Exists("IsOnline") Then
                Dim IsOnlineApp As New Appearance("IsOnline")
                IsOnlineApp.Image = My.Resources.online_16
                Grd.DisplayLayout.Appearances.Add(IsOnlineApp)

            End If
            If Not Grd.DisplayLayout.Appearances.Exists("IsOffline") Then
                Dim IsOfflineApp As New Appearance("IsOffline")
                IsOfflineApp.Image = My.Resources.offline_16
                Grd.DisplayLayout.Appearances.Add(IsOfflineApp)
            End If

            ' Appending "" turns a null into "", which Val reads as 0. A null Active therefore
            ' gets the offline icon, and only a value of 1 gets the online icon.
            If Val((e.Row.Cells("Active").Value & "")) = 1 Then
                e.Row.Cells("ActiveIco").Appearance = Grd.DisplayLayout.Appearances("IsOnline")
            Else
                e.Row.Cells("ActiveIco").Appearance = Grd.DisplayLayout.Appearances("IsOffline")
            End If

            Dim sDenTydne As String = ""
            Dim sNaplanvani As String = ""
            ' ID_Typ selects the schedule: 1 daily, 2 weekly, 3 monthly, 4 yearly. Any other value
            ' leaves Plann as an empty string. Example: type 2, DenTydne 3, Hodina 8, Minuta 5
            ' gives "Každý týden - středa v 8 hodin a 5 minut.". Minutes are not zero-padded.
            Select Case Val((e.Row.Cells("ID_Typ").Value & ""))
                Case 1  '"Každý den"
                    sNaplanvani = "Každý den v " & Val((e.Row.Cells("Hodina").Value & "")) & " hodin a " & Val((e.Row.Cells("Minuta").Value & "")) & " minut."
                Case 2 '"Každý týden"
                    Dim sDen As String = ""

                    ' 1 maps to Monday and 7 to Sunday. Anything outside 1 to 7, including null,
                    ' shows "---".
                    Select Case Val((e.Row.Cells("DenTydne").Value & ""))
                        Case 1
                            sDen = "pondělí"
                        Case 2
                            sDen = "úterý"
                        Case 3
                            sDen = "středa"
                        Case 4
                            sDen = "čtvrtek"
                        Case 5
                            sDen = "pátek"
                        Case 6
                            sDen = "sobota"
                        Case 7
                            sDen = "neděle"
                        Case Else
                            sDen = "---"
                    End Select

                    sNaplanvani = "Každý týden - " & sDen & " v " & Val((e.Row.Cells("Hodina").Value & "")) & " hodin a " & Val((e.Row.Cells("Minuta").Value & "")) & " minut."

                Case 3 ' "Každý měsíc"
                    sNaplanvani = "Každý měsíc - " & Val((e.Row.Cells("Den").Value & "")) & ". v " & Val((e.Row.Cells("Hodina").Value & "")) & " hodin a " & Val((e.Row.Cells("Minuta").Value & "")) & " minut."
                Case 4 '"Každý rok"
                    ' The yearly text joins Den and Mesic as day.month. For example, Den 24 and
                    ' Mesic 12 give "24.12".
                    sNaplanvani = "Každý rok - " & Val((e.Row.Cells("Den").Value & "")) & "." & Val((e.Row.Cells("mesic").Value & "")) & " v " & Val((e.Row.Cells("Hodina").Value & "")) & " hodin a " & Val((e.Row.Cells("Minuta").Value & "")) & " minut."
            End Select

            e.Row.Cells("Plann").Value = sNaplanvani

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub


    Public Sub Add()

        ' A fresh ID is reserved before the dialog opens. The grid reloads and TaskAdd is
        ' published only if the dialog returns OK.
        Using item As New frmEDITask(Core.NETCore.Database.NewID("GLOBAL_Tasks"), iIDPartner, Ixleza.Controls.Enums.OpenModeList.Add)
            If item.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
                Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.TaskAdd)
            End If
        End Using
    End Sub

    Public Sub Edit()
        ' The toolbar allows this only with one row selected, but Grd_OnEdit calls it directly.
        Using item As New frmEDITask(Grd.SelectedID, iIDPartner, Ixleza.Controls.Enums.OpenModeList.edit)
            If item.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
                Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.TaskEdit)
            End If
        End Using
    End Sub

    Public Sub Delete()
        Try
            ' Any answer other than Yes cancels the whole delete.
            If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané úlohy ?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            Dim cmd As SqlClient.SqlCommand
            ' Each selected row gets its own command. The first statement removes tasks whose
            ' ID_Sada equals the row's ID, and the second removes the row itself. The ID is bound
            ' as a parameter rather than concatenated into the SQL.
            For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                cmd = New SqlClient.SqlCommand(
               "DELETE				GLOBAL_Tasks " & _
               "WHERE				ID_Sada=@ID " & _
               "DELETE				GLOBAL_Tasks " & _
               "WHERE				ID=@ID " & _
               " ", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            Next i

            Nacist()
            Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.TaskDelete)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            ' Rows deleted in earlier iterations stay deleted, so reloading makes the grid show
            ' what is actually left.
            Nacist()
        End Try
    End Sub


#Region "Events"


    ''' <summary>
    ''' Raised with the selected task ID. This control handles it itself, and a host can also
    ''' subscribe.
    ''' </summary>
    Public Event RunTask(ByVal ID As Integer)
#End Region

    Private Sub UltraToolbarsManager1_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' The Case strings must match the toolbar tool keys exactly.
        Select Case e.Tool.Key

            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "RunTask"
                RaiseEvent RunTask(Grd.SelectedID)
            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub
    ''' <summary>
    ''' Shows or hides the RunTask tool. The getter reflects the tool's current visibility.
    ''' </summary>
    Public Property ViewTaskRunButton As Boolean
        Get
            Return UltraToolbarsManager1.Tools.Item("RunTask").SharedProps.Visible

        End Get
        Set(value As Boolean)
            UltraToolbarsManager1.Tools.Item("RunTask").SharedProps.Visible = value

        End Set
    End Property
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetButtonLayout()
    End Sub
    Private Sub SetButtonLayout()
        ' Zero or several selected rows disable Delete, Edit and RunTask. Only a single selection
        ' enables them.
        If Grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("RunTask").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("RunTask").SharedProps.Enabled = False
        End If
    End Sub
    Private Sub ctlEDIAutomatedTasks_RunTask(ID As Integer) Handles Me.RunTask
        ' Starts the task immediately through the scheduler manager, passing the task row's ID and
        ' False as the second argument.
        Dim sched As New TaskScheduller.TaskSchedullerManager
        sched.RunTaskSet(ID, False)

    End Sub
End Class
