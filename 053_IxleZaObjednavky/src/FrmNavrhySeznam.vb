''' <summary>
''' Lists order proposals from the database in an Infragistics grid and lets the user add, edit,
''' delete or export them from a toolbar. Nacist fills the grid from a join of proposals and users,
''' then calls SetTlacitka so that Edit and Delete are enabled only while a row is selected. The
''' grid is reloaded when the form loads, after the add wizard closes, and after a delete; key and
''' mouse events in the grid refresh the toolbar state. Edit and Delete both read the ID of the
''' first selected row. Delete removes a proposal's data rows before the proposal itself.
''' </summary>
Public Class FrmNavrhySeznam

    '--------------------------------------------------------------------------------------------------------------------
    Sub New()
        InitializeComponent()

        'Zaregistrovat form pro preklady
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    Public Sub Nacist()

        ' The DoEvents calls around the cursor change let the wait cursor paint on this form and
        ' on the main form before the blocking query runs.
        Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            Dim ds As New DataSet
            Dim q As String
            Dim da As SqlClient.SqlDataAdapter

            ' The left outer join keeps proposals that have no matching user row; with no WHERE or
            ' ORDER BY, every proposal is returned in the server's order.
            q = "SELECT  OBJEDNAVKY_Navrhy.ID, " & _
                "       Datum, " & _
                "       Nazev, " & _
                "       Uzivatel, " & _
                "       Poznamka " & _
                " FROM   OBJEDNAVKY_Navrhy LEFT OUTER JOIN  " & _
                "        std_Uzivatele ON OBJEDNAVKY_Navrhy.ID_Uzivatel=std_Uzivatele.ID  " & _
                "    "

            da = New SqlClient.SqlDataAdapter(q, Core.NETCore.Database.Connection)
            ' The ID column comes first in the SELECT list, which is why InitializeLayout can hide
            ' it by index 0.
            da.Fill(ds, "Tbl")
            GrdUpr.DataSource = ds
            Core.NETCore.Database.Close(da)
            ' Runs after binding so that Edit and Delete match the selection of the freshly bound
            ' grid.
            SetTlacitka()
        Catch ex As Exception
            ' Errors are only reported here, so the cursor reset below still runs after a failed
            ' load.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub GrdUpr_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdUpr.InitializeRow

    End Sub
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub GrdUpr_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdUpr.InitializeLayout

        ' Clicking a cell selects the whole row, which fills Selected.Rows for Edit, Delete and
        ' SetTlacitka.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.CellAppearance.BorderColor = System.Drawing.Color.LightGray
        e.Layout.Override.RowAppearance.BorderColor = System.Drawing.Color.LightGray

        ' ID is hidden but stays in the row, so Edit and Delete can still read it through
        ' Cells("ID").
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns("Poznamka").Hidden = True

        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum vytvoření"
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Název návrhu"
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = "Uživatel"
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = "Poznámka"

        ' Poznamka is hidden as a column but shown as red preview text under each row, up to five
        ' lines.
        e.Layout.Bands(0).AutoPreviewField = "Poznamka"
        e.Layout.Bands(0).AutoPreviewEnabled = True
        e.Layout.Bands(0).AutoPreviewMaxLines = 5
        e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
        e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White


    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    Private Sub GrdUpr_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdUpr.Resize
        Try
            ' Nazev takes the width left after the fixed columns, e.g. a 600 px grid gives Nazev
            ' 380. The empty Catch covers a resize that fires before these columns exist.
            GrdUpr.DisplayLayout.Bands(0).Columns("Datum").Width = 80
            GrdUpr.DisplayLayout.Bands(0).Columns("Nazev").Width = GrdUpr.Width - 220
            GrdUpr.DisplayLayout.Bands(0).Columns("Uzivatel").Width = 140
        Catch ex As Exception
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(GrdUpr)
        End Select
    End Sub
    '--------------------------------------------------------------------------------------------------------------------
    Sub add()
        ' The wizard is modal, and the list reloads after it closes whatever the user did in it.
        Dim frm As New FrmNavrh_Step1
        frm.ShowDialog()
        If Not frm Is Nothing Then
            frm.Dispose() : frm = Nothing
        End If
        Nacist()

    End Sub
    '--------------------------------------------------------------------------------------------------------------------
    Sub Edit()
        ' A Nothing cell becomes an empty string, which Val turns into 0. The editor opens through
        ' FormManager rather than modally, so the list is not reloaded here.
        Dim o As New IxleZa.Objednavky.NavrharObjednavek.NavrhObjednavky(CInt(Val(GrdUpr.Selected.Rows(0).Cells("ID").Value & "")))
        Dim frm As New FrmNavrhObjednavky(o)

        Core.NETCore.UserInterface.FormManager.Show(frm, Me)
    End Sub
    '--------------------------------------------------------------------------------------------------------------------
    Sub Delete()
        ' The proposal's data rows, keyed by ID_Navrh, are deleted before the proposal row itself,
        ' in two separate commands.
        Dim cmd As New SqlClient.SqlCommand("DELETE OBJEDNAVKY_Navrhy_DATA where ID_Navrh=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", GrdUpr.Selected.Rows(0).Cells("ID").Value)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)

        cmd = New SqlClient.SqlCommand("DELETE OBJEDNAVKY_Navrhy where ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", GrdUpr.Selected.Rows(0).Cells("ID").Value)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
        Nacist()
    End Sub

    Private Sub FrmNavrhySeznam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the grid for the first time when the form opens.
        Nacist()
    End Sub

    Private Sub GrdUpr_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdUpr.DoubleClick
        ' Double-click bypasses the disabled toolbar buttons, so an error from Edit, such as
        ' reading Rows(0) with nothing selected, is swallowed here.
        Try
            Edit()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdUpr.KeyDown
        ' A key press can change the selection, so the toolbar state is refreshed.
        SetTlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdUpr.MouseUp
        SetTlacitka()
    End Sub
    '---------------------------------------------------------------------------
    Private Sub SetTlacitka()
        Try
            ' Disabling Edit and Delete with no selection keeps the toolbar from reaching Rows(0)
            ' when there is no row.
            If GrdUpr.Selected.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
