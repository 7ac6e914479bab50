' Shows the warning records of one contact in a grid and lets the user add, edit, clear, restore
' and delete them. The public Nacist(IDKontakt) stores the contact ID in iIDKontakt, and the
' private Nacist builds the query from that field and the Cleared toolbar toggle, loads Grd,
' raises Count and refreshes which toolbar buttons are enabled. The change paths (the DeleteBtn
' cell button, SetActive, Delete and the Add_Vystraha dialog) write to SYSTEM_Kontakty_Vystrahy
' and then call the private Nacist to reload. Grd_InitializeRow styles each row from the hidden
' Deleted and Dulezitost columns that the query selects.
Imports Core.NETCore
Imports System.Windows.Forms
Imports System.Data.SqlClient

Public Class ctlVystraha

    ''' <summary>
    ''' -1 until Nacist(IDKontakt) is called; Add and Edit pass this value to Add_Vystraha as it
    ''' stands.
    ''' </summary>
    Private iIDKontakt As Integer = -1

    ''' <summary>
    ''' Raised with the grid's row count after a successful load only; not raised when the ID is
    ''' below 1 or the query fails.
    ''' </summary>
    Public Event Count(ByVal Count As Integer)


    ''' <summary>
    ''' The ID is stored before the range check, so a later reload from the toolbar queries with
    ''' that same value even when it was rejected here.
    ''' </summary>
    Public Sub Nacist(ByVal IDKontakt As Integer)
        iIDKontakt = IDKontakt

        ' An ID below 1 unbinds the grid without a query; Count is not raised and SetTlacitka is
        ' not called on this path.
        If IDKontakt < 1 Then
            Grd.DataSource = Nothing
            Return
        End If

        Nacist()

    End Sub

    Private Sub Nacist()

        Try
            Dim SQLStr As String

            Dim bShowCleared As Boolean
            ' When the Cleared state button is unchecked, the query adds a filter that keeps only
            ' rows whose Deleted is null or 0.
            bShowCleared = CType(UltraToolbarsManager1.Tools.Item("Cleared"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked

            ' PriorityImg and DeleteBtn are empty placeholder columns so the grid has cells for
            ' the icon and the button. DulezitostText gives null or 0 the first label, 1 the
            ' second and any other value the third. Rows sort by Dulezitost descending, then Datum
            ' descending, so a Dulezitost 2 row from an older date comes before a Dulezitost 0 row
            ' from a newer one.
            SQLStr = "SELECT    SYSTEM_Kontakty_Vystrahy.ID, " & _
                    "          SYSTEM_Kontakty_Vystrahy.ID_Kontakt, " & _
                    "           SYSTEM_Kontakty_Vystrahy.Deleted, " & _
                    "           SYSTEM_Kontakty_Vystrahy.Dulezitost,  " & _
                    vbTab & vbTab & vbTab & "'' as PriorityImg , " & _
                    vbTab & vbTab & vbTab & "SYSTEM_Kontakty_Vystrahy.Datum, " & _
                    "          CASE WHEN isnull(Dulezitost,0)=0 THEN 'Mírná důležitost' WHEN isnull(Dulezitost,0)=1 THEN 'Úkol' ELSE 'Vysoká důležitost' END as DulezitostText, " & _
                    "           SYSTEM_Kontakty_Vystrahy.Vystraha,  " & _
                    vbTab & vbTab & vbTab & "'' as DeleteBtn " & _
                    "FROM      SYSTEM_Kontakty_Vystrahy WHERE     ID_Kontakt=" & iIDKontakt & _
                    vbTab & vbTab & vbTab & IIf(bShowCleared = False, " AND isnull(SYSTEM_Kontakty_Vystrahy.Deleted,0)=0 ", " ") & " " & _
                    "ORDER BY" & vbTab & "SYSTEM_Kontakty_Vystrahy.Dulezitost Desc, SYSTEM_Kontakty_Vystrahy.Datum Desc "

            Me.Grd.LoadData(SQLStr, True)
            RaiseEvent Count(Grd.Rows.Count)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' In Finally so the toolbar buttons are resynced even when the load throws.
            SetTlacitka()
        End Try

    End Sub

    ''' <summary>
    ''' The DeleteBtn cell toggles the soft-delete flag of its own row; clicks on other button
    ''' columns do nothing.
    ''' </summary>
    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton
        Select Case e.Cell.Column.Key
            Case "DeleteBtn"

                Dim cmd As New SqlCommand
                cmd.Connection = Core.NETCore.Database.Connection

                Try
                    ' Appending "" turns a DBNull into an empty string, which Val reads as 0, so a
                    ' row with null Deleted is treated as active and gets marked deleted.
                    If Val(e.Cell.Row.Cells("Deleted").Value & "") = 1 Then
                        'Provedu update obnovit
                        cmd.CommandText = "UPDATE SYSTEM_Kontakty_Vystrahy SET Deleted=0, DeletedDate=GetDate(), DeletedIDUzivatel=@IDUzivatel WHERE ID=@ID"
                    Else
                        'Provedu update smaze
                        cmd.CommandText = "UPDATE SYSTEM_Kontakty_Vystrahy SET Deleted=1, DeletedDate=GetDate(), DeletedIDUzivatel=@IDUzivatel WHERE ID=@ID"
                    End If
                    ' Both branches record the current user and time, including when a row is
                    ' restored.
                    cmd.Parameters.AddWithValue("@IDUzivatel", Core.CurrentConnection.mdCurrent.User.ID)
                    cmd.Parameters.AddWithValue("@ID", e.Cell.Row.Cells("ID").Value)

                    cmd.ExecuteNonQuery()
                    ' Reloading re-runs InitializeRow so the row's styling follows its new state;
                    ' with Cleared unchecked, a row just marked deleted drops out of the grid.
                    Nacist()

                Catch ex As Exception
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Finally
                    ' Runs whether or not the update succeeded.
                    Core.NETCore.Database.Close(cmd)
                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Sets Deleted=0 on the grid's selected row regardless of its current state, so an already
    ''' active row only gets its DeletedDate and DeletedIDUzivatel rewritten.
    ''' </summary>
    Private Sub SetActive()

        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try

            cmd.CommandText = "UPDATE SYSTEM_Kontakty_Vystrahy SET Deleted=0, DeletedDate=GetDate(), DeletedIDUzivatel=@IDUzivatel WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@IDUzivatel", Core.CurrentConnection.mdCurrent.User.ID)
            cmd.Parameters.AddWithValue("@ID", Me.Grd.SelectedID)
            cmd.ExecuteNonQuery()

            Nacist()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' Skips layout in the designer and when nothing is bound, such as after Nacist was called
        ' with an ID below 1.
        If Me.DesignMode Or Grd.DataSource Is Nothing Then Exit Sub

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.ExtendedAutoDrag

        e.Layout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' These column keys must match the column names and aliases in the query in Nacist;
        ' renaming one there means renaming it here.
        Dim b As Infragistics.Win.UltraWinGrid.UltraGridBand = e.Layout.Bands(0)
        b.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        b.HeaderVisible = False
        b.ColHeadersVisible = False
        b.AutoPreviewEnabled = False

        ' Nastavení vlastností
        b.Columns("ID").Hidden = True
        b.Columns("ID_Kontakt").Hidden = True
        b.Columns("Dulezitost").Hidden = True
        b.Columns("Deleted").Hidden = True

        With b.Columns("PriorityImg")
            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Top
            .Width = 40
            .MaxWidth = 40
            .MinWidth = 40
            .LockedWidth = True
        End With


        With b.Columns("Datum")
            .NullText = "(není zadáno)"
            .Format = "dd.MM.yyyy (HH:mm)"
            .CellAppearance.ForeColor = Color.DimGray
            .Width = 400
        End With

        With b.Columns("DulezitostText")
            .Width = 400
        End With


        With b.Columns("Vystraha")
            .Width = 800
        End With

        With b.Columns("PriorityImg")
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        End With

        With b.Columns("DeleteBtn")
            .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            ' Default button image for active rows; InitializeRow replaces it with apDeletedBtn on
            ' deleted rows.
            .CellButtonAppearance.Image = My.Resources.check32
            .CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .Width = 40
            .MaxWidth = 40
            .MinWidth = 40
            .LockedWidth = True
        End With

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        If Me.DesignMode Or Grd.DataSource Is Nothing Then Exit Sub

        Try

            ' The named appearances are created once per layout and then shared by every row that
            ' references them.
            If Not Grd.DisplayLayout.Appearances.Exists("apPriorHigh") Then
                Dim app As New Infragistics.Win.Appearance("apPriorHigh")
                app.Image = My.Resources.Warning_24

                Grd.DisplayLayout.Appearances.Add(app)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("apPriorHighCell") Then
                Dim app As New Infragistics.Win.Appearance("apPriorHighCell")
                app.ForeColor = Color.Crimson

                Grd.DisplayLayout.Appearances.Add(app)

            End If

            If Not Grd.DisplayLayout.Appearances.Exists("apPriorLow") Then
                Dim app As New Infragistics.Win.Appearance("apPriorLow")
                app.Image = My.Resources.Info_24

                Grd.DisplayLayout.Appearances.Add(app)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("apPriorTask") Then
                Dim app As New Infragistics.Win.Appearance("apPriorTask")
                app.Image = My.Resources.task_24

                Grd.DisplayLayout.Appearances.Add(app)
            End If 
            

            If Not Grd.DisplayLayout.Appearances.Exists("apDeleted") Then
                Dim app As New Infragistics.Win.Appearance("apDeleted")
                app.ForeColor = Color.DimGray
                app.FontData.Italic = Infragistics.Win.DefaultableBoolean.True

                Grd.DisplayLayout.Appearances.Add(app)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("apDeletedBtn") Then
                Dim app As New Infragistics.Win.Appearance("apDeletedBtn")
                app.Image = My.Resources.reload_32

                Grd.DisplayLayout.Appearances.Add(app)
            End If 


            ' Active rows get an icon by Dulezitost: 0 uses apPriorLow, 1 apPriorTask, 2
            ' apPriorHigh plus Crimson DulezitostText. Any other value gets no icon although the
            ' query labels it with the third text. Deleted rows are grey italic and show the
            ' apDeletedBtn image on their button.
            If Val(e.Row.Cells("Deleted").Value & "") = 0 Then

                Select Case Val(e.Row.Cells("Dulezitost").Value & "")

                    Case 0
                        e.Row.Cells("PriorityImg").Appearance = Grd.DisplayLayout.Appearances("apPriorLow")

                    Case 1
                        e.Row.Cells("PriorityImg").Appearance = Grd.DisplayLayout.Appearances("apPriorTask")

                    Case 2
                        e.Row.Cells("PriorityImg").Appearance = Grd.DisplayLayout.Appearances("apPriorHigh")
                        e.Row.Cells("DulezitostText").Appearance = Grd.DisplayLayout.Appearances("apPriorHighCell")

                End Select
            Else
                e.Row.Appearance = Grd.DisplayLayout.Appearances("apDeleted")

                e.Row.Cells("DeleteBtn").ButtonAppearance = Grd.DisplayLayout.Appearances("apDeletedBtn")

            End If
            
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Public Sub Add()

        ' The new record ID is taken from Database.NewID before the dialog opens; the grid reloads
        ' only when the dialog returns OK.
        Dim frm As New Add_Vystraha(Core.NETCore.Database.NewID("SYSTEM_Kontakty_Vystrahy"), iIDKontakt, True)

        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Nacist()
        End If

    End Sub

    Public Sub Edit()

        ' Uses the grid's selected ID; the toolbar disables Edit without a selection, but
        ' Grd_OnEdit calls this directly.
        Dim frm As New Add_Vystraha(Grd.SelectedID, iIDKontakt, False)

        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
          Nacist()
        End If

    End Sub

    Public Sub Delete()

        ' Any answer other than Yes cancels. This removes the row from the table, unlike the
        ' DeleteBtn cell, which only flips the Deleted flag.
        If MsgBox(Ixleza.Controls.TSaver.TranslateObject("MESSAGES", "REALY_DELETE", "Opravdu odstranit?"), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "DELETE SYSTEM_Kontakty_Vystrahy WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", Me.Grd.SelectedID)
            cmd.ExecuteNonQuery()
            Nacist()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    ''' <summary>
    ''' Aktualizovat and Cleared both simply reload; Nacist reads the Cleared button's new checked
    ''' state itself.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "Add"
                Add()

            Case "Edit"
                Edit()

            Case "Delete"
                Delete()

            Case "Export"
                Exporting.DataExporter.ExportGrid(Grd)

            Case "Aktualizovat"
                Nacist()

            Case "Cleared"
                Nacist()

            Case "SetActive"
                SetActive()

        End Select

    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    Private Sub SetTlacitka()
        ' Edit, Delete and SetActive act on the selected row, so they are enabled only while at
        ' least one row is selected.
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("SetActive").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("SetActive").SharedProps.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the toolbar in step with the selection; Nacist also calls SetTlacitka after each load.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetTlacitka()
    End Sub
End Class
