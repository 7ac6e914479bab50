' Lists the movement types stored in MAJETEK_Pohyby_CIS_Druhy in a grid and offers toolbar
' commands to add, edit, delete and refresh them. Add and Edit open the AddTypPohybu dialog and
' call Nacist to reload the grid only when the dialog returns OK. Delete asks for confirmation,
' removes each selected row by its ID, then reloads. Nacist is public, so the host can fill the
' grid. The layout handler relies on the column names that Nacist selects.
Imports System.Data.SqlClient
Imports Ixleza.Controls

Public Class SeznamTypyPohybu
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Keys must match the toolbar tool keys; any other key does nothing, and "OK" closes the
        ' form hosting this control.
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Refresh"
                Aktualizovat()
            Case "OK"
                Me.ParentForm.Close()
        End Select
    End Sub
    Private Sub Add()
        ' A new ID for the table is requested before the dialog opens and passed with True,
        ' whereas Edit passes an existing ID with False.
        Dim FrmAdd As New AddTypPohybu(Core.NETCore.Database.NewID("MAJETEK_Pohyby_CIS_Druhy"), True)

        FrmAdd.ShowDialog()
        If FrmAdd.DialogResult = Windows.Forms.DialogResult.OK Then Nacist()
    End Sub
    Private Sub Edit()
        ' Only exactly one selected row opens the editor, so a double-click with zero or several
        ' rows selected does nothing.
        If grd.Selected.Rows.Count = 1 Then
            Dim FrmAdd As New AddTypPohybu(CInt(grd.Selected.Rows(0).Cells("ID").Value), False)
            FrmAdd.ShowDialog()
            If FrmAdd.DialogResult = Windows.Forms.DialogResult.OK Then Nacist()
        End If
    End Sub
    Private Sub Delete()
        ' Any answer other than Yes returns before a single row is touched.
        If UI.MsgboxTranslated(Translator.LocalizedString(175), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Dim cmd As SqlCommand
        ' Rows are deleted with one statement each; if one fails, the rows already deleted stay
        ' deleted and the grid is not reloaded.
        For i As Integer = 0 To grd.Selected.Rows.Count - 1
            cmd = New SqlCommand("DELETE MAJETEK_Pohyby_CIS_Druhy WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", grd.Selected.Rows(i).Cells("ID").Value)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        Next
        Nacist()
    End Sub
    Private Sub Aktualizovat()
        Nacist()
    End Sub
    Public Sub Nacist()
        Dim strSql As String = "SELECT " & _
        "         MAJETEK_Pohyby_CIS_Druhy.ID, " & _
        "               MAJETEK_Pohyby_CIS_Druhy.Nazev, " & _
        "                MAJETEK_Pohyby_CIS_Druhy.Zkratka, " & _
        "                CASE when ISNULL(PraceSCenou,0) =0 THEN 'Nemá vliv na vstupní/zůstatkovou cenu ' " & _
        "when ISNULL(PraceSCenou,0) =1 THEN 'Zvyšuje vstupní cenu ' " & _
        " when ISNULL(PraceSCenou,0) =2 THEN 'Snižuje zůstatkovou cenu ' " & _
        "END as Typ " & _
        "                FROM " & _
        " MAJETEK_Pohyby_CIS_Druhy "
        Dim da As SqlDataAdapter = New SqlDataAdapter(strSql, Core.NETCore.Database.Connection)
        Dim ds As DataSet = New DataSet()
        da.Fill(ds, "Tbl")
        grd.SetDataBinding(ds, "Tbl")
        Core.NETCore.Database.Close(da)
    End Sub
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        Edit()
    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        ' Clicking a cell selects the whole row, which is what Edit and Delete read from
        ' grd.Selected.Rows.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 1
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        ' ID stays in the data, hidden, because Edit and Delete read it from the selected rows.
        e.Layout.Bands(0).Columns("ID").Hidden = True

        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(203)
        e.Layout.Bands(0).Columns("Zkratka").Header.Caption = Translator.LocalizedString(204)

        e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
