' Lists the licences of one partner as rows of GLOBAL_Tasks, showing each licence's total price,
' its currency, an active/inactive icon and a readable billing schedule. The public Nacist(ID)
' stores the partner and reloads; the private Nacist builds the query and fills Grd, after which
' the grid's InitializeLayout event shapes the columns and InitializeRow fills each row's icon and
' schedule text. Toolbar clicks and grid edits go to Add, Edit or Delete, which open frmLicence or
' delete rows, then reload and raise an application event. Toolbar buttons that need a selection
' are enabled only when exactly one row is selected.
Imports Ixleza.Controls.Enums
Imports Ixleza.Controls
Imports Core.NETCore.Exporting
Imports Core.NETCore
Imports Core.CurrentConnection
Imports Core.CurrentConnection.mdCurrent
Imports Core.NETCore.Events.UI
Imports Core.NETCore.Events.Enums
Imports Core.NETCore.Language.Enums

Public Class ctlLicenceSetList

    ''' <summary>
    ''' Partner whose licences are listed. The query compares it with isnull(LIC_IDPartner,-1), so
    ''' before Nacist(ID) is called the grid shows only tasks that have no partner. Add also passes
    ''' it to frmLicence.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Public entry point. It must run before Add, so that new licences get the right partner.
    ''' </summary>
    Public Sub Nacist(ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        Nacist()

    End Sub

    ''' <summary>
    ''' The Licence subquery sums Cena_Celkem_PoSleve_Cizi per ID_Licence, so Cena is the total of a
    ''' licence's items. The LEFT JOINs keep licences that have no items or no currency, and for
    ''' those Cena and Mena come back null. ActiveIco and Plann are empty placeholder columns that
    ''' InitializeRow fills for each row.
    ''' </summary>
    Private Sub Nacist()

        Try
            Dim iSql As String
            ' Only rows with no set (ID_Sada null or -1), task type 110 (a null type counts as 0
            ' and is left out) and the stored partner are listed. The partner ID is an Integer, so
            ' joining it into the text can only add digits or a minus sign.
            iSql = "SELECT          GLOBAL_Tasks.ID, " & _
                        "			GLOBAL_Tasks.ID_Ukol, " & _
                        "			GLOBAL_Tasks.ID_Typ, " & _
                        "			GLOBAL_Tasks.DenTydne, " & _
                        "			GLOBAL_Tasks.Den, " & _
                        "			GLOBAL_Tasks.Mesic, " & _
                        "			GLOBAL_Tasks.Hodina, " & _
                        "			GLOBAL_Tasks.Minuta, " & _
                        "			GLOBAL_Tasks.Active, " & _
                        "			GLOBAL_Tasks.Popis as Popis, " & _
                        "			Licence.Cena, " & _
                        "			Meny.Val_2 as Mena, " & _
                        "			'' as ActiveIco, " & _
                        "			'' as Plann " & _
                        "  FROM			GLOBAL_Tasks with (nolock) " & _
                        "			LEFT JOIN " & _
                        "			a_Ciselnik Meny ON Meny.ID=GLOBAL_Tasks.LIC_IDMena " & _
                        "			LEFT JOIN " & _
                        "			(SELECT Sum(Cena_Celkem_PoSleve_Cizi) as Cena, ID_Licence FROM GLOBAL_Tasks_Licences GROUP BY ID_Licence) Licence " & _
                        "			ON Licence.ID_Licence= GLOBAL_Tasks.ID " & _
                        "WHERE			isnull(GLOBAL_Tasks.ID_Sada, -1 ) = -1 " & _
                        " AND			isnull(GLOBAL_Tasks.IDTaskType,0) = " & "110" & " " & _
                        " AND			isnull(GLOBAL_Tasks.LIC_IDPartner,-1)=" & iIDPartner

            ''=========== NACTENI 
            Grd.LoadData(iSql, False)


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs in Finally, so the toolbar matches the grid's selection even when loading
            ' fails.
            SetButtonLayout()
        End Try

    End Sub

    Private Sub GrdLinky_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try


            ' Clicking headers sorts, and several columns can be sorted at once.
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            With e.Layout.Bands(0)

                ' Hides the first nine columns by position, ID through Active, so this depends on
                ' the SELECT order. Adding or moving a column in the query changes which ones are
                ' hidden. Hidden cells such as Active and ID_Typ can still be read in
                ' InitializeRow.
                e.Layout.Bands(0).Columns(0).Hidden = True
                e.Layout.Bands(0).Columns(1).Hidden = True
                e.Layout.Bands(0).Columns(2).Hidden = True
                e.Layout.Bands(0).Columns(3).Hidden = True
                e.Layout.Bands(0).Columns(4).Hidden = True
                e.Layout.Bands(0).Columns(5).Hidden = True
                e.Layout.Bands(0).Columns(6).Hidden = True
                e.Layout.Bands(0).Columns(7).Hidden = True
                e.Layout.Bands(0).Columns(8).Hidden = True

                ''Popis
                With .Columns("Popis")
                    .Header.Caption = "Popis licence"
                    .Width = 150
                End With

                ''Cena licence
                With .Columns("Cena")
                    .Header.Caption = "Celkem"
                    ' Format string for the total, so a value such as 12345.5 shows with digit
                    ' grouping and two decimals.
                    .Format = "# ### ##0.00"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Width = 70
                End With


                ''mena
                With .Columns("Mena")
                    ' Currency column with no caption and a fixed width of 40.
                    .Header.Caption = ""
                    .Width = 40
                    .MinWidth = 40
                    .MaxWidth = 40
                End With

                '' popis tasku
                With .Columns("Plann")
                    .Header.Caption = "Automatická fakturace"
                    .Width = 120
                End With

                ' Icon-only column with a fixed width of 20 and no row filtering. Its image comes
                ' from the appearance that InitializeRow assigns.
                .Columns("ActiveIco").Header.Caption = ""
                .Columns("ActiveIco").Header.Appearance.Image = Nothing
                .Columns("ActiveIco").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("ActiveIco").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
                .Columns("ActiveIco").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("ActiveIco").Width = 20
                .Columns("ActiveIco").MinWidth = 20
                .Columns("ActiveIco").MaxWidth = 20
                .Columns("ActiveIco").LockedWidth = True

            End With

        Catch
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row. The two named appearances are created only on the first call and are
    ''' reused after that, so every row shares the same two image objects.
    ''' </summary>
    Private Sub GrdLinky_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            If Not Grd.DisplayLayout.Appearances.Exists("IsOnline") Then

                Dim iAp As New Infragistics.Win.Appearance("IsOnline")
                iAp.Image = My.Resources.online_16
                Grd.DisplayLayout.Appearances.Add(iAp)

            End If

            If Not Grd.DisplayLayout.Appearances.Exists("IsOffline") Then

                Dim iAp As New Infragistics.Win.Appearance("IsOffline")
                iAp.Image = My.Resources.offline_16
                Grd.DisplayLayout.Appearances.Add(iAp)

            End If


            ' Val("" & value) turns a null or DBNull cell into 0. Any value other than 1 therefore
            ' gets the offline icon.
            If Val("" & e.Row.Cells("Active").Value) = 1 Then
                e.Row.Cells("ActiveIco").Appearance = Grd.DisplayLayout.Appearances("IsOnline")

            Else

                e.Row.Cells("ActiveIco").Appearance = Grd.DisplayLayout.Appearances("IsOffline")

            End If


            ' Builds schedule text from ID_Typ: 1 is daily, 2 is weekly, 3 is monthly and 4 is
            ' yearly. Any other type leaves the text empty. For example, type 2 with DenTydne 3,
            ' Hodina 8 and Minuta 5 gives "Každý týden - středa v 8 hodin a 5 minut.", because
            ' minutes are not zero-padded.
            Dim iStartTimeAll As String
            Dim iStartTime As String
            iStartTimeAll = ""
            iStartTime = ""

            ''Den
            Select Case Val("" & e.Row.Cells("ID_Typ").Value)

                Case 1 ''Denně
                    iStartTime = "Každý den v " & Val("" & e.Row.Cells("Hodina").Value) & " hodin a " & Val("" & e.Row.Cells("Minuta").Value) & " minut."

                Case 2 ''Den v týdnu
                    Dim iDen As String = ""
                    ' DenTydne 1–7 maps to Monday through Sunday. Any other value, including null
                    ' (which becomes 0), shows "---".
                    Select Case Val("" & e.Row.Cells("DenTydne").Value)

                        Case 1
                            iDen = "pondělí"
                        Case 2
                            iDen = "úterý"
                        Case 3
                            iDen = "středa"
                        Case 4
                            iDen = "čtvrtek"
                        Case 5
                            iDen = "pátek"
                        Case 6
                            iDen = "sobota"
                        Case 7
                            iDen = "neděle"
                        Case Else
                            iDen = "---"
                    End Select
                    iStartTime = "Každý týden - " & iDen & " v " & Val("" & e.Row.Cells("Hodina").Value) & " hodin a " & Val("" & e.Row.Cells("Minuta").Value) & " minut."


                Case 3
                    ' Monthly example: Den 5, Hodina 14 and Minuta 0 give "Každý měsíc - 5. v 14
                    ' hodin a 0 minut."
                    iStartTime = "Každý měsíc - " & Val("" & e.Row.Cells("Den").Value) & ". v " & Val("" & e.Row.Cells("Hodina").Value) & " hodin a " & Val("" & e.Row.Cells("Minuta").Value) & " minut."
                Case 4
                    iStartTime = "Každý rok - " & Val("" & e.Row.Cells("Den").Value) & "." & Val("" & e.Row.Cells("mesic").Value) & " v " & Val("" & e.Row.Cells("Hodina").Value) & " hodin a " & Val("" & e.Row.Cells("Minuta").Value) & " minut."

            End Select

            ' Writes the text into the placeholder Plann cell. The database is not changed.
            e.Row.Cells("Plann").Value = iStartTime

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Reserves a new GLOBAL_Tasks ID before the dialog opens. The list reloads and Licence_Add is
    ''' raised only when the dialog returns OK; cancelling changes nothing here.
    ''' </summary>
    Public Sub Add()
        Dim iObj As New frmLicence(Core.NETCore.Database.NewID("GLOBAL_Tasks"), iIDPartner, OpenModeList.NEW)
        If iObj.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
            UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.Licence_Add)
        End If
    End Sub
    Public Sub Edit()

        ' Opens the licence in Grd.SelectedID. The toolbar Edit button is enabled only with one
        ' row selected, but the grid's OnEdit handler calls this directly.
        Dim iObj As New frmLicence(Grd.SelectedID, iIDPartner, OpenModeList.EDIT)
        If iObj.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
            UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.Licence_Edit)
        End If

    End Sub
    Public Sub Delete()
        Try
            If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané licence?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                For i As Integer = 0 To Grd.Selected.Rows.Count - 1

                    Dim iSql As String
                    iSql = "DELETE	" & _
                                "			GLOBAL_Tasks " & _
                                "WHERE	" & _
                                "			ID=@ID " & _
                                "DELETE	" & _
                                "			GLOBAL_Tasks_Licences " & _
                                "WHERE	" & _
                                "			ID_Licence=@ID " & _
                                " "

                    Dim cmd As New SqlClient.SqlCommand(iSql, Core.NETCore.Database.Connection)
                    cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
                    cmd.ExecuteNonQuery()
                    Core.NETCore.Database.Close(cmd)

                Next

                ''Znovu načtení
                Nacist()

                UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.Licence_Delete)
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Nacist()
        End Try

    End Sub

    ''' <summary>
    ''' Raised by the toolbar. It is handled inside this class (ctlEDIAutomatedTasks_RunTask), and a
    ''' host form can also subscribe to it.
    ''' </summary>
    Public Event RunTask(ByVal ID As Integer)

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Both "RunTask" and "Run" raise the same event with the selected ID. Unknown keys are
        ' ignored.
        Select Case e.Tool.Key
            Case "Add" ''Přidat
                Add()
            Case "Edit" ''Editovat
                Edit()
            Case "Delete" ''Odstranit
                Delete()
            Case "RunTask" ''Spustit akci
                RaiseEvent RunTask(Grd.SelectedID)
            Case "Aktualizovat" ''Aktualizovat
                Nacist()
            Case "Run" ''Spustit
                RaiseEvent RunTask(Grd.SelectedID)
            Case "Export" ''Export do excel
                DataExporter.ExportGrid(Grd)
            Case Else

        End Select
    End Sub


    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        ''Editace
        Edit()
    End Sub 'OnEdit

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Exactly one selected row enables Delete, Edit and Run. Zero or several selected rows disable
    ''' them. Add, Export and Aktualizovat are never changed here.
    ''' </summary>
    Private Sub SetButtonLayout()
        If Grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Run").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Run").SharedProps.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Only a supervisor can start the task set for the given ID through the scheduler. Other users
    ''' get an information message and nothing runs.
    ''' </summary>
    Private Sub ctlEDIAutomatedTasks_RunTask(ByVal ID As Integer) Handles Me.RunTask
        If mdCurrent.User.IsSupervisor Then
            Dim iObj As New Core.NETCore.TaskScheduller.TaskSchedullerManager()
            iObj.RunTaskSet(ID, False)
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Manuální spuštění fakturace licencí může provést pouze správce.", MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

End Class
