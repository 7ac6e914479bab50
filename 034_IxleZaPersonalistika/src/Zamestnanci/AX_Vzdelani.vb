' Shows and maintains the education entries of one user in a grid: list rows with list number 12
' in UZIVATELE_Seznamy, with state and type labels looked up in a_Ciselnik. Init must run first,
' because it stores the user ID that every query and the edit dialog use, and then loads the grid.
' Add, Edit and Delete each open frm_Vzdelani_Edit or run SQL, then call Nacist to rebind the
' grid. Toolbar clicks and grid double-clicks lead to the same three methods.
Imports Ixleza.Controls
Imports System.Data
Imports System.Data.SqlClient
Imports Core.NETCore
Imports IxleZa.Personalistika.Zamestnanci

Namespace Zamestnanci
Public Class AX_Vzdelani
    ''' <summary>
    ''' Owning user's ID. It stays -1 until Init runs, so a query before then matches no user.
    ''' </summary>
    Private _ID As Integer = -1
    Private _rdonly As Boolean

    Public Sub Init(ByVal IDUser As Long, Optional ByVal RDOnly As Boolean = False)
        _rdonly = RDOnly
        If _rdonly Then
            ' Read-only hides Add and Delete and keeps Edit, as in AX_Dependants.
            Me.UltraToolbarsManager1.Tools("fncAdd").SharedProps.Visible = False
            Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Visible = False
        End If
        _ID = IDUser
        ' Loads the grid right away, so the control is filled as soon as it is initialised.
        Nacist()
    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).ColHeadersVisible = True

            ' Column 0 is the ID from the first SELECT column. It stays hidden but is still read
            ' by name in Add, Edit and Delete.
            e.Layout.Bands(0).Columns(0).Hidden = True

            e.Layout.Bands(0).Columns("EducState").Header.Caption = "Stav"
            e.Layout.Bands(0).Columns("EducState").Width = 75

            e.Layout.Bands(0).Columns("EducType").Header.Caption = "Druh studia"
            e.Layout.Bands(0).Columns("EducType").Width = 100

            e.Layout.Bands(0).Columns("School").Header.Caption = "Škola"
            e.Layout.Bands(0).Columns("School").Width = 110

            e.Layout.Bands(0).Columns("NoClass").Header.Caption = "Počet tříd"
            e.Layout.Bands(0).Columns("NoClass").Width = 30

            e.Layout.Bands(0).Columns("EducEnd").Header.Caption = "Rok ukončení"
            e.Layout.Bands(0).Columns("EducEnd").Width = 50

            e.Layout.Bands(0).Columns("EducExam").Header.Caption = "Druh zkoušky"
            e.Layout.Bands(0).Columns("EducExam").Width = 120

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
            e.Layout.Bands(0).ColHeaderLines = 1

            Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        Catch ex As Exception
            ' Any layout error is shown in a translated message box instead of being raised, so
            ' the grid still binds.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub
    Public Sub Nacist()
        ' The outer joins keep an entry even when its Val6 state code or Val7 type code has no
        ' a_Ciselnik row; the label column is then empty.
        Dim Sql As New SqlDataAdapter("SELECT dbo.UZIVATELE_Seznamy.ID, dbo.a_Ciselnik.Val_1 AS EducState, a_Ciselnik_1.Val_1 AS EducType, dbo.UZIVATELE_Seznamy.Val1 AS School, dbo.UZIVATELE_Seznamy.Val2 AS NoClass, dbo.UZIVATELE_Seznamy.Val3 AS EducEnd, dbo.UZIVATELE_Seznamy.Val4 AS EducExam FROM dbo.a_Ciselnik RIGHT OUTER JOIN dbo.UZIVATELE_Seznamy ON dbo.a_Ciselnik.ID = dbo.UZIVATELE_Seznamy.Val6 LEFT OUTER JOIN dbo.a_Ciselnik a_Ciselnik_1 ON dbo.UZIVATELE_Seznamy.Val7 = a_Ciselnik_1.ID WHERE (ID_Uzivatel = @ID_Uzivatel) AND (dbo.UZIVATELE_Seznamy.ID_Seznam = 12) ", Core.NETCore.Database.Connection)
        Sql.SelectCommand.Parameters.AddWithValue("@ID_Uzivatel", CStr(_ID))

        Dim Data As New DataSet

        Sql.Fill(Data, "tbl")

        Grd.BeginUpdate()
        ' Rebinding inside BeginUpdate/EndUpdate makes the grid repaint once instead of once per
        ' row.
        Grd.SetDataBinding(Data, "tbl")
        Grd.EndUpdate()

        Core.NETCore.Database.Close(Sql)

        ' Toolbar state is refreshed after every reload, so it matches whatever selection the new
        ' binding leaves.
        Set_Tlacitka()

    End Sub
    Private Sub Set_Tlacitka()

        ' Edit needs exactly one row, while Delete works on any number. For example, three
        ' selected rows give Delete enabled and Edit disabled.
        Select Case Grd.Selected.Rows.Count
            Case 0
                Me.UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
            Case 1
                Me.UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
            Case Else
                Me.UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
        End Select

    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            ' Double-click follows the same one-row rule as the Edit button.
            If Grd.Selected.Rows.Count = 1 Then
                fncEdit()
            End If
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Public Sub fncAdd()


        ' The ID is reserved before the dialog opens. The dialog gets mode 0, the user ID and this
        ' reserved ID.
        Dim NewID As Integer = Core.NETCore.Database.NewID("UZIVATELE_Seznamy")

        Dim f As New frm_Vzdelani_Edit(0, _ID, NewID)
        If f.ShowDialog = DialogResult.OK Then
            Nacist()
            ' After reload the rows are new objects, so the new entry is found again by comparing
            ' its ID cell text.
            For i As Long = 0 To Grd.Rows.Count - 1
                If Grd.Rows(i).Cells("ID").Text = NewID Then
                    Grd.Rows(i).Activated = True
                    Grd.Rows(i).Selected = True
                    Exit For
                End If
            Next
        Else
            'ZRUSENO, SMAZEME NOVE VYTVORENY ZAZNAM USERU
            Dim Sql As New SqlDataAdapter("DELETE FROM UZIVATELE_Seznamy WHERE ID = @ID", Core.NETCore.Database.Connection)
            Sql.SelectCommand.Parameters.AddWithValue("@ID", NewID)
            Sql.SelectCommand.ExecuteNonQuery()
            Core.NETCore.Database.Close(Sql)
        End If
        f.Dispose()
        f = Nothing
    End Sub
    Public Sub fncEdit()

        If Grd.Selected.Rows.Count <> 1 Then
            Exit Sub
        End If
        Dim ID As Long = Grd.Selected.Rows(0).Cells("ID").Text
        ' Mode 1 tells the dialog to edit the existing row with this ID.
        Dim f As New frm_Vzdelani_Edit(1, _ID, ID)
        If f.ShowDialog = DialogResult.OK Then
            Nacist()
            ' The edited row is found again by ID after reload so the selection stays on it.
            For i As Long = 0 To Grd.Rows.Count - 1
                If Grd.Rows(i).Cells("ID").Text = ID Then
                    Grd.Rows(i).Activated = True
                    Grd.Rows(i).Selected = True
                    Exit For
                End If

            Next
        End If
        f.Dispose()
        f = Nothing
    End Sub
    Public Sub fncDelete()
        If Grd.Selected.Rows.Count <= 0 Then
            Exit Sub
        End If

        ' One DELETE runs per selected row. The grid is reloaded only after the loop, so
        ' Selected.Rows stays valid while it is read.
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            Dim Sql As New SqlDataAdapter("DELETE FROM UZIVATELE_Seznamy WHERE ID = @ID", Core.NETCore.Database.Connection)
            Sql.SelectCommand.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Text)
            Sql.SelectCommand.ExecuteNonQuery()
            Core.NETCore.Database.Close(Sql)
        Next
        Nacist()
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' These keys match the tool keys used in Init and Set_Tlacitka. Any other tool key does
        ' nothing.
        Select Case e.Tool.Key
            Case "fncAdd" : fncAdd()
            Case "fncEdit" : fncEdit()
            Case "fncDelete" : fncDelete()
        End Select
    End Sub
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange

        ' Runs on every selection change so the Edit and Delete states follow the number of
        ' selected rows.
        Set_Tlacitka()

    End Sub
End Class
End Namespace
