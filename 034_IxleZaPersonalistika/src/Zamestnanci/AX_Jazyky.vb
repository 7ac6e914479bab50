' Shows and edits one employee's language records (list 13) in a grid. Init stores the employee ID
' and calls Nacist, which queries that employee's list rows, looks up the language and proficiency
' names in the code table, binds the result and refreshes the toolbar. Toolbar clicks go to add,
' edit or delete, which open the edit dialog or run SQL, then reload through Nacist and reselect
' the affected row. Selection changes re-enable the toolbar buttons through Set_Tlacitka.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls.UI
Namespace Zamestnanci
Public Class AX_Jazyky
    ''' <summary>
    ''' Stays -1 until Init sets it, and every query and dialog in this class is keyed by it, so
    ''' Init must run first.
    ''' </summary>
    Dim _ID As Int32 = -1
    Dim _rdonly As Boolean
    ''' <summary>
    ''' Init.
    ''' </summary>
    ''' <param name="IDUser">ID_Zamestnanec</param>
    ''' <param name="RDOnly">Boolean</param>
    Public Sub Init(ByVal IDUser As Int64, Optional ByVal RDOnly As Boolean = False)
        _rdonly = RDOnly
        ' CInt narrows the Int64 argument, so an ID outside the Int32 range throws
        ' OverflowException here.
        _ID = CInt(IDUser)
        Nacist()
    End Sub
#Region "Grid"
    ''' <summary>
    ''' Runs whenever Nacist binds data. The hidden column 0 is the ID that fncEdit, fncAdd and
    ''' fncDelete read back from the rows.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = RowSizing.Free
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns("Lang").Header.Caption = "Jazyk"
            e.Layout.Bands(0).Columns("Lang").Width = 80
            e.Layout.Bands(0).Columns("Exprnce").Header.Caption = "Znalost"
            e.Layout.Bands(0).Columns("Exprnce").Width = 80
            e.Layout.Bands(0).Columns("Exams").Header.Caption = "Zkoušky"
            e.Layout.Bands(0).Columns("Exams").Width = 120

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
            e.Layout.Bands(0).ColHeaderLines = 1


            Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        Catch
            MsgboxTranslated(Err.Description)
        End Try
    End Sub
#End Region

#Region "Nacist"
    ''' <summary>
    ''' Nacist
    ''' </summary>
    Public Sub Nacist()
        ' The RIGHT OUTER JOIN keeps every list row even when Val6 matches no code-table entry,
        ' leaving Lang null. The LEFT JOIN does the same for Val7 and Exprnce. The aliases must
        ' match the column keys used in Grd_InitializeLayout.
        Dim adp As New SqlClient.SqlDataAdapter("SELECT dbo.UZIVATELE_Seznamy.ID, " & _
            "a_Ciselnik.Val_1 AS Lang, a_Ciselnik_1.Val_1 AS Exprnce, dbo.UZIVATELE_Seznamy.Val1 as Exams " & _
            "FROM dbo.a_Ciselnik RIGHT OUTER JOIN " & _
            "dbo.UZIVATELE_Seznamy ON dbo.a_Ciselnik.ID = dbo.UZIVATELE_Seznamy.Val6 LEFT OUTER JOIN " & _
            "dbo.a_Ciselnik a_Ciselnik_1 ON dbo.UZIVATELE_Seznamy.Val7 = a_Ciselnik_1.ID " & _
            "WHERE (ID_Uzivatel = '" & _ID & "') AND " & _
            "(dbo.UZIVATELE_Seznamy.ID_Seznam = 13) ", Database.Connection)
        Dim DS As New Data.DataSet


        ' A new DataSet is filled on each call, so rebinding replaces the previous rows rather
        ' than merging with them.
        adp.Fill(DS, "tbl")

        ' BeginUpdate and EndUpdate suspend grid painting while the data source is swapped.
        Grd.BeginUpdate()
        Grd.SetDataBinding(DS, "tbl")
        Grd.EndUpdate()
        Database.Close(adp)
        ' Rebinding can change the selection, so the button state is recomputed after every load.
        Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Edit needs exactly one selected row, while delete needs at least one. For example, with
    ''' three rows selected only delete is enabled.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
            Case Else
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
        End Select
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            ' Edit opens only for a single selected row, matching the rule in Set_Tlacitka.
            If Grd.Selected.Rows.Count = 1 Then Call fncEdit()
        Catch
            MsgboxTranslated(Err.Description)
        End Try
    End Sub
#End Region

#Region "PLUS/EDIT/DELETE"
    Sub fncAdd()


        ' The new ID is obtained before the dialog opens, so the saved row can be found and
        ' selected after the reload.
        Dim ID_Seznamy As Integer = Database.NewID("UZIVATELE_Seznamy")
        Dim frm As New frm_Jazyky_Edit(0, _ID, ID_Seznamy)

        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Nacist()
            For X As Int64 = 0 To Grd.Rows.Count - 1
                ' VB compares the cell text with the Integer by conversion, so an ID of 42 matches
                ' the text "42".
                If Grd.Rows(X).Cells("ID").Text = ID_Seznamy Then
                    Grd.Rows(X).Activated = True
                    Grd.Rows(X).Selected = True
                    Exit For
                End If
            Next X
        Else
            ' When the dialog is not confirmed, any row with the reserved ID is deleted, so a
            ' cancelled add leaves nothing keyed by it.
            Dim adp As New SqlClient.SqlDataAdapter("DELETE FROM UZIVATELE_Seznamy WHERE ID = " & ID_Seznamy,
            Database.Connection)
            ' The adapter's SelectCommand is used only as a command object, and ExecuteNonQuery
            ' runs the DELETE directly.
            adp.SelectCommand.ExecuteNonQuery()
            Database.Close(adp)
        End If
        frm.Dispose() : frm = Nothing


    End Sub

    Sub fncEdit()
        If Grd.Selected.Rows.Count = 1 Then
            ' The ID comes from the hidden column. The dialog gets 1 as its first argument where
            ' fncAdd passes 0.
            Dim ID_OSOBA As Int64 = Grd.Selected.Rows(0).Cells("ID").Text
            Dim frm As New frm_Jazyky_Edit(1, _ID, ID_OSOBA)
            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Nacist()
                For X As Int64 = 0 To Grd.Rows.Count - 1
                    If Grd.Rows(X).Cells("ID").Text = ID_OSOBA Then
                        Grd.Rows(X).Activated = True
                        Grd.Rows(X).Selected = True
                        Exit For
                    End If
                Next X
            End If
            frm.Dispose() : frm = Nothing
        End If
    End Sub

    Sub fncDelete()

        If Me.Grd.Selected.Rows.Count > 0 Then
            ' Each selected row is deleted by parameter, and Nacist runs once after the loop. The
            ' selection is not rebuilt during the loop, so the indexes stay valid.
            For X As Integer = 0 To Grd.Selected.Rows.Count - 1
                Dim adp As New SqlClient.SqlDataAdapter("DELETE FROM UZIVATELE_Seznamy WHERE ID = @ID",
                    Database.Connection)
                adp.SelectCommand.Parameters.AddWithValue("@ID", Grd.Selected.Rows(X).Cells("ID").Text)
                adp.SelectCommand.ExecuteNonQuery()
                Database.Close(adp)
            Next X
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' These keys are the same tool keys that Set_Tlacitka enables and disables.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "fncAdd" : Call fncAdd()
            Case "fncEdit" : Call fncEdit()
            Case "fncDelete" : Call fncDelete()
        End Select
    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub
#End Region

End Class
End Namespace
