' Shows the task assignments stored in VRACENKY_SET_Ukoly in a grid, with each row's state name
' and user name joined in, and lets the user add, edit, delete and export them. The constructor
' calls Nacist, which fills a fresh DataSet, binds it to Grd and then calls Set_Tlacitka so the
' Edit and Delete commands match the selection. Toolbar tool keys and the mn_ items all route to
' the same Add, Edit and Delete methods. After a dialog returns OK, or after a delete, Nacist
' reloads the whole grid.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Exporting
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Prideleni_ZL
    Inherits Ixleza.Controls.IForm


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Loading comes after InitializeComponent because Nacist binds Grd and Set_Tlacitka reads
        ' the toolbar and menu items, so those controls must exist first.
        Me.Nacist()

    End Sub


    Private Sub Nacist()
        Try
            ' The left outer joins keep task rows whose ID_Ukol or ID_Uzivatel has no match, and
            ' Stav and Uzivatel then come back as DBNull. Grd_InitializeLayout hides columns 0 to
            ' 2 by position, so the first three selected columns must stay ID, ID_Uzivatel and
            ' ID_Ukol.
            Dim Str As String = "SELECT " & _
                                "     VRACENKY_SET_Ukoly.ID, " & _
                                "           VRACENKY_SET_Ukoly.ID_Uzivatel, " & _
                                "            VRACENKY_SET_Ukoly.ID_Ukol, " & _
                                "            VRACENKY_Stavy.Nazev as Stav, " & _
                                "             std_uzivatele.Uzivatel , " & _
                                "            VRACENKY_SET_Ukoly.Limit " & _
                                " FROM  " & _
                                "      VRACENKY_SET_Ukoly " & _
                                "            LEFT OUTER JOIN " & _
                                "           VRACENKY_Stavy ON VRACENKY_SET_Ukoly.ID_Ukol=VRACENKY_Stavy.ID " & _
                                "           LEFT OUTER JOIN " & _
                                "           std_Uzivatele ON VRACENKY_SET_Ukoly.ID_Uzivatel=std_Uzivatele.ID ORDER BY " & _
                                "  ID_Ukol "


            Dim DA As New SqlClient.SqlDataAdapter(Str, Database.Connection)
            Dim ds As New DataSet

            ' Each call fills a new DataSet, so rebinding replaces the shown rows instead of
            ' appending to them.
            DA.Fill(ds, "Tbl")

            Grd.SetDataBinding(ds, "Tbl")

            ' The DataSet holds its rows without the adapter, so closing here does not empty the
            ' grid.
            Database.Close(DA)
            ' Refreshed after every reload so the commands match whatever is selected in the newly
            ' bound rows.
            Set_Tlacitka()

        Catch ex As Exception
            ' If Fill throws, SetDataBinding is never reached and the grid keeps its previous
            ' data.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            e.Layout.Grid.Height = 0


            'To pokud mame 3D nebo Flat efekt
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0

            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.White
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.White

            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.Bands(0).ColHeaderLines = 1
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            ' These columns are hidden by index and not by name, so reordering the SELECT in
            ' Nacist would hide different columns.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True

        Catch
            ' This Catch has no exception variable, so the message is read from Err.Description.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    Private Sub Set_Tlacitka()

        ' With 0 rows selected, Edit and Delete are both off. With exactly 1, both are on. With,
        ' for example, 3 rows, only Delete is on, because Edit opens just Rows(0) while Delete
        ' loops over every selected row.
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                mn_Edit.Enabled = False
                mn_Delete.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                mn_Edit.Enabled = True
                mn_Delete.Enabled = True

            Case Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                mn_Edit.Enabled = False
                mn_Delete.Enabled = True

        End Select
    End Sub
    Public Sub Add()

        ' An ID is taken from Database.NewID before the dialog opens, and True is passed for a new
        ' record where Edit passes False. The grid reloads only on OK.
        Dim F As New FrmPrideleni_ZL(Database.NewID("VRACENKY_SET_Ukoly"), True)
        If F.ShowDialog = DialogResult.OK Then Nacist()
    End Sub

    Private Sub Edit()
        ' This reads only the first selected row. Double-click checks for exactly one row first,
        ' and Set_Tlacitka disables Edit otherwise.
        Dim F As New FrmPrideleni_ZL(CInt(Grd.Selected.Rows(0).Cells("ID").Value), False)
        If F.ShowDialog = DialogResult.OK Then Nacist()
    End Sub

    Private Sub Delete()
        ' One confirmation covers every selected row, and each row is then deleted by its own
        ' parameterized command.
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(549), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                Dim cmd As New SqlClient.SqlCommand("DELETE VRACENKY_SET_Ukoly WHERE ID=@ID", Database.Connection)
                cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
                cmd.ExecuteNonQuery()
                Database.Close(cmd)
            Next
            ' The reload runs only after the loop, so Grd.Selected.Rows stays the same while rows
            ' are being deleted.
            Me.Nacist()
        End If

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' The keys must match the tools defined on UltraToolbarsManager1, and any other key
            ' does nothing.
            Select Case e.Tool.Key
                Case "Add"
                    Me.Add()
                Case "Edit"
                    Me.Edit()
                Case "Delete"
                    Me.Delete()
                Case "Export"
                    DataExporter.ExportGrid(Grd)
            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            ' The reload after an error makes the grid show the database as it is now, including
            ' deletes already done before the failing row.
            Me.Nacist()
        End Try
    End Sub


    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        If Grd.Selected.Rows.Count = 1 Then
            Edit()
        End If
    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        ' Selection can change by mouse or keyboard, so this handler and the KeyUp and MouseUp
        ' handlers below all refresh the command state.
        Set_Tlacitka()
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub


    Private Sub mn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Export.Click
        ' Does the same export as the toolbar's Export key.
        DataExporter.ExportGrid(Grd)
    End Sub

    Private Sub mn_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Refresh.Click
        Nacist()
    End Sub

    Private Sub mn_Upravit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Edit.Click
        Edit()
    End Sub

    Private Sub mn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Add.Click
        Add()
    End Sub

    Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Delete.Click
        Delete()
    End Sub
End Class
