' Lists one employee's employment relationships in a grid and lets the user add, edit or delete
' them from a toolbar. The public Nacist stores the employee ID and read-only flag, which every
' reload, dialog and button check reads, so it must be called first. The private Nacist queries
' the database, binds the result to the grid and refreshes the toolbar, while the grid's layout
' and row events format the columns and mark each row as active or ended. Add, Edit and Delete
' reload the grid after a confirmed change, and grid mouse and key events recompute which buttons
' are enabled.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports System.Reflection
Imports Ixleza.Controls

Public Class ctlPracovniPomery

    ''' <summary>
    ''' Employee whose relationships are listed; stays -1 until the public Nacist sets it.
    ''' </summary>
    Private iIDZamestnanec As Integer = -1
    ''' <summary>
    ''' When True, Add, Edit and Delete are disabled and double-click does nothing.
    ''' </summary>
    Private bReadOnly As Boolean = False

    ''' <summary>
    ''' Remembers the employee and mode, then loads the grid immediately.
    ''' </summary>
    Public Sub Nacist(ByVal IDZamestnanec As Integer, ByVal isReadOnly As Boolean)
        iIDZamestnanec = IDZamestnanec
        bReadOnly = isReadOnly
        Nacist()
    End Sub

    ''' <summary>
    ''' Reloads the grid and refreshes the toolbar; any error goes to the shared error handler
    ''' instead of being thrown.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim sSQL As String = ""


            ' StateIco is an empty placeholder that InitializeRow fills with an icon. Stav and
            ' DruhPomeru turn the numeric flags into text, e.g. Druh=1 gives 'Na dobu určitou' and
            ' any value outside 0–2 gives ''. The LEFT JOIN keeps relationships with no matching
            ' Funkce entry, leaving Funkce null. Active relationships sort first, then the newest
            ' start date.
            sSQL = "SELECT   Pomer.ID," & _
                   "        Pomer.Aktivni," & _
                   "        '' as StateIco," & _
                   "        CASE WHEN Pomer.Aktivni=1 THEN 'Aktivní' ELSE 'Ukončen' END as Stav ," & _
                   "        Pomer.Vznik ," & _
                   "        Funkce.Val_1 as Funkce," & _
                   "        CASE WHEN Pomer.Druh=0 THEN 'Na dobu neurčitou' WHEN Pomer.Druh=1 THEN 'Na dobu určitou' WHEN Pomer.Druh=2 THEN 'Jiný druh poměru' ELSE '' END as DruhPomeru ," & _
                   "        Pomer.RozvazaniDen  " & _
                   "FROM " & _
                   "  (SELECT * FROM PERSONALISTIKA_PracovniPomer WHERE ID_Zamestnanec=@IDZamestnanec) Pomer " & _
                   "       LEFT JOIN " & _
                   "       a_Ciselnik Funkce " & _
                   "       ON Pomer.Funkce = Funkce.ID ORDER BY Pomer.Aktivni Desc,Pomer.Vznik Desc      "


            Dim adapter As SqlDataAdapter
            Dim Clear As New DataSet
            adapter = New SqlDataAdapter(sSQL, Database.Connection)
            ' The employee ID is passed as a parameter, not concatenated into the SQL.
            adapter.SelectCommand.Parameters.AddWithValue("@IDZamestnanec", iIDZamestnanec)
            Clear.Clear()
            adapter.Fill(Clear, "Tbl")
            ' The date columns are read-only in the bound table, so their grid cells cannot be
            ' edited.
            Clear.Tables("Tbl").Columns("Vznik").ReadOnly = True
            Clear.Tables("Tbl").Columns("RozvazaniDen").ReadOnly = True
            ' Binding raises InitializeLayout and InitializeRow, which rely on the column names
            ' and order produced by the query.
            Grd.SetDataBinding(Clear, "Tbl")
            Database.Close(adapter)
            ' Buttons are recomputed after each reload because the selection may have changed.
            SetTlacitka()


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Columns 0 and 1 are ID and Aktivni from the query. They stay in the table for Edit, Delete
    ''' and row colouring but are hidden.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Allow only single row selections 
        e.Layout.Override.SelectTypeRow = SelectType.Single
        ' Hide the 1st and 2nd columns
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True

        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).Columns("StateIco").Header.Caption = ""
        e.Layout.Bands(0).Columns("Stav").Header.Caption = "Stav"
        e.Layout.Bands(0).Columns("Vznik").Header.Caption = "Datum vzniku"
        e.Layout.Bands(0).Columns("Funkce").Header.Caption = "Funkce"
        e.Layout.Bands(0).Columns("DruhPomeru").Header.Caption = "Druh poměru"
        e.Layout.Bands(0).Columns("RozvazaniDen").Header.Caption = "Datum ukončení"

        e.Layout.Bands(0).Columns("StateIco").Width = 20
        e.Layout.Bands(0).Columns("Stav").Width = 70
        e.Layout.Bands(0).Columns("Vznik").Width = 70
        e.Layout.Bands(0).Columns("Funkce").Width = 160
        e.Layout.Bands(0).Columns("DruhPomeru").Width = 160
        e.Layout.Bands(0).Columns("RozvazaniDen").Width = 70

        e.Layout.Bands(0).Columns("StateIco").Format = ""
        e.Layout.Bands(0).Columns("Stav").Format = ""
        e.Layout.Bands(0).Columns("Vznik").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Funkce").Format = ""
        e.Layout.Bands(0).Columns("DruhPomeru").Format = ""
        e.Layout.Bands(0).Columns("RozvazaniDen").Format = "dd.MM.yyyy"

        e.Layout.Bands(0).Columns("StateIco").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Stav").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Vznik").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Funkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("DruhPomeru").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("RozvazaniDen").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

    End Sub

    ''' <summary>
    ''' Sets each row's appearance from Aktivni: 1 gives dark green status text and the coloured
    ''' icon, and any other value gives gray.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Appending "" turns DBNull into an empty string, which Val reads as 0, so a null flag
            ' counts as ended.
            If Val(e.Row.Cells("Aktivni").Value & "") = 1 Then
                e.Row.Cells("Stav").Appearance.ForeColor = Color.DarkGreen
                e.Row.Cells("StateIco").Appearance.Image = My.Resources.ChronoSync_16
            Else
                e.Row.Cells("Stav").Appearance.ForeColor = Color.DarkGray
                e.Row.Cells("StateIco").Appearance.Image = My.Resources.ChronoSyncGray_16
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the editor only under the same conditions that enable the Edit button.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        If Grd.Selected.Rows.Count = 0 Or bReadOnly Then Exit Sub
        Edit()
    End Sub

    ''' <summary>
    ''' Aktualizovat only reloads the grid.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add" : Add()
            Case "Edit" : Edit()
            Case "Delete" : Delete()
            Case "Aktualizovat" : Nacist()
        End Select
    End Sub
    ''' <summary>
    ''' Passes an ID from Database.NewID with the flag True. The grid reloads only when the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub Add()
        Dim frmP As New frmPracovniPomer(Database.NewID("PERSONALISTIKA_PracovniPomer"), iIDZamestnanec, True)

        If frmP.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' Uses the first selected row, which is the only one because selection is limited to single
    ''' rows.
    ''' </summary>
    Private Sub Edit()
        Dim frmP As New frmPracovniPomer(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDZamestnanec, False)


        If frmP.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' First reads the selected row's UnDeletable flag. The user is asked to confirm only if the
    ''' row exists and the flag is not 1.
    ''' </summary>
    Private Sub Delete()
        Dim cmd As New SqlClient.SqlCommand("SELECT UnDeletable FROM PERSONALISTIKA_PracovniPomer WHERE ID=@ID", Database.Connection)
        cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(0).Cells("ID").Value)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

        ' If the row no longer exists, the method returns without a message or reload.
        If dr.Read = True Then
            If Val(dr("UnDeletable") & "") = 1 Then
                Ixleza.Controls.UI.MsgboxTranslated("Tento pracovní poměr byl aktivní a nelze ho odstranit, protože se k němu mohou vztahovat jiné záznamy v systému.", MsgBoxStyle.Information)
                Database.Close(dr, cmd)
                Exit Sub
            End If
        Else
            Database.Close(dr, cmd)
            Exit Sub
        End If

        ' The reader is closed before the DELETE runs on the same connection.
        Database.Close(dr, cmd)

        ' Any answer other than Yes cancels without changes.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný pracovní poměr?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        cmd = New SqlClient.SqlCommand("DELETE PERSONALISTIKA_PracovniPomer WHERE ID=@ID", Database.Connection)
        cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(0).Cells("ID").Value)
        Try
            ' A failed delete is reported through the handler, and the grid is still reloaded
            ' afterwards.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
        Nacist()
    End Sub

    ''' <summary>
    ''' Add depends only on read-only mode, while Edit and Delete also need a selected row.
    ''' </summary>
    Private Sub SetTlacitka()


        UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = Not bReadOnly
        If Grd.Selected.Rows.Count = 0 Or bReadOnly Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The selection can change by mouse or keyboard, so each of these handlers re-evaluates the
    ''' buttons.
    ''' </summary>
    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetTlacitka()
    End Sub
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        SetTlacitka()
    End Sub
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetTlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetTlacitka()
    End Sub
End Class
