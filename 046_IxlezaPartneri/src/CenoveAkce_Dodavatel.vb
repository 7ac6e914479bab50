' Shows, for one supplier, the price promotions that run today and require supplier confirmation,
' and whether each is enabled for that supplier. The public Nacist stores the supplier ID. The
' private Nacist then queries the promotions left-joined to that supplier's link rows, so a
' promotion with a link gets an IDD above zero and the state POVOLENO. The Unlock and Lock tools
' change the link table through SetPovolit or SetZakazat, then reload the grid. Set_Tlacitka runs
' after loads, key presses and mouse releases, so both tools are enabled only while exactly one
' row is selected, which both actions rely on.
Imports Core
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Public Class CenoveAkce_Dodavatel
    Dim iIDDodavatel As Integer = -1

    ''' <summary>
    ''' Entry point: remember the supplier, then load its promotions.
    ''' </summary>
    Public Sub Nacist(ByVal IDDodavatel As Integer)
        iIDDodavatel = IDDodavatel
        Nacist()
    End Sub
    Private Sub Nacist()
        ' DoEvents before and after the cursor change lets the wait cursor paint before the
        ' blocking query starts.
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            ' Link rows are filtered to this supplier inside the derived table before the LEFT
            ' JOIN. A promotion linked only to other suppliers therefore still appears, with IDD
            ' -1 and state ZAKÁZÁNO. Today's date is embedded as text at midnight, so a promotion
            ' whose Datum_Do is today at 00:00 still matches, and one whose Datum_Od is later
            ' today does not. The text relies on the server reading the dd.MM.yyyy form.
            Dim sSQL As String = "SELECT " & _
            "     SKLAD_Produkty_Akce.ID,  " & _
            "                      isnull(SKLAD_Produkty_Akce_Dodavatele.ID,-1) as IDD , " & _
            "                      CASE WHEN isnull(SKLAD_Produkty_Akce_Dodavatele.ID,-1) > 0 THEN 'POVOLENO' ELSE 'ZAKÁZÁNO' END AS Stav,   " & _
            "         SKLAD_Produkty_Akce.Nazev,   " & _
            "        SKLAD_Produkty_Akce.Datum_Od,   " & _
            "         SKLAD_Produkty_Akce.Datum_Do " & _
            "FROM     " & _
            "     SKLAD_Produkty_Akce   " & _
            "          LEFT OUTER JOIN  " & _
            "         (SELECT * FROM SKLAD_Produkty_Akce_Dodavatele WHERE ID_Kontakt=@ID_Kontakt)SKLAD_Produkty_Akce_Dodavatele ON SKLAD_Produkty_Akce.ID=SKLAD_Produkty_Akce_Dodavatele.ID_Akce " & _
            "WHERE      SKLAD_Produkty_Akce.Datum_Od<='" & Format(Now, "dd.MM.yyyy") & " 00:00:00' AND   " & _
            "     SKLAD_Produkty_Akce.Datum_Do>='" & Format(Now, "dd.MM.yyyy") & " 00:00:00' AND   " & _
            "     SKLAD_Produkty_Akce.Potvrdit_Dodavatele=1 "

            ' Wrapping the query in a derived table lets ORDER BY ID apply to the whole result.
            sSQL = "SELECT * from (" & sSQL & ") DTBLORDER ORDER BY ID "

            Dim cmd As New SqlClient.SqlCommand(sSQL, NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID_Kontakt", iIDDodavatel)

            Dim tblDoklady As New DataTable
            tblDoklady.Load(cmd.ExecuteReader())
            Grd.DataSource = tblDoklady

            Close(cmd)

            ' The date columns are set read-only only after binding, so the grid cannot change
            ' them.
            tblDoklady.Columns("Datum_Od").ReadOnly = True
            tblDoklady.Columns("Datum_Do").ReadOnly = True

            Set_Tlacitka()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        ' This runs after the Try block, so the cursor is restored both when the query succeeds
        ' and when the error handler has reported a failure.
        Application.DoEvents()
        Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0

            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            e.Layout.Bands(0).ColHeaderLines = 2
            ' Columns are hidden by position: 0 and 1 are ID and IDD in the SELECT order, so
            ' reordering the query changes what is hidden. Both values stay in the rows for
            ' SetPovolit and SetZakazat.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True

            Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = "Akce"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Od").Header.Caption = "Od"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Do").Header.Caption = "Do"
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Datum_Od").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Datum_Do").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum_Od").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_Do").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Grd.DisplayLayout.Bands(0).Columns("Datum_Od").Width = 70
            Grd.DisplayLayout.Bands(0).Columns("Datum_Do").Width = 70

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Doklady_Vydane_Seznam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_Tlacitka()
    End Sub

    Private Sub Set_Tlacitka()
        ' With no rows or several rows selected, the buttons are disabled.
        If Grd.Selected.Rows.Count = 1 Then
            Me.UltraToolbarsManager1.Tools("Unlock").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Lock").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Unlock").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Lock").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key

                ' Each change is followed by a reload, so the Stav and IDD columns reflect the
                ' link table again before the next action reads IDD.
                Case "Unlock"

                    SetPovolit()
                    Nacist()
                    Set_Tlacitka()

                Case "Lock"
                    SetZakazat()
                    Nacist()
                    Set_Tlacitka()
                Case "Refresh"
                    Nacist()
                Case "Export"
                    NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub SetPovolit()
        ' Any existing link for the selected row is removed first, so enabling an already enabled
        ' promotion leaves one link rather than two. With IDD -1 the DELETE matches nothing.
        Dim cmd As New SqlClient.SqlCommand("DELETE SKLAD_Produkty_Akce_Dodavatele WHERE ID=@ID", NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(0).Cells("IDD").Value)
        cmd.ExecuteNonQuery()
        Close(cmd)
        ' The UPDATE only changes a row that already carries this ID, so the link is stored only
        ' if NewID leaves a row with that ID in the table.
        Dim ID As Integer = NewID("SKLAD_Produkty_Akce_Dodavatele")
        cmd = New SqlClient.SqlCommand("UPDATE SKLAD_Produkty_Akce_Dodavatele SET ID_Akce=@ID_Akce, " & _
                                       "ID_Kontakt=@ID_Kontakt " & _
                                       "WHERE ID=@ID", NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID_Akce", Grd.Selected.Rows(0).Cells("ID").Value)
        cmd.Parameters.AddWithValue("@ID_Kontakt", iIDDodavatel)
        cmd.Parameters.AddWithValue("@ID", ID)

        cmd.ExecuteNonQuery()
        Close(cmd)

    End Sub
    Private Sub SetZakazat()
        ' Disabling deletes the supplier's link row. For a promotion that is already disabled, IDD
        ' is -1 and nothing is removed.
        Dim cmd As New SqlClient.SqlCommand("DELETE SKLAD_Produkty_Akce_Dodavatele WHERE ID=@ID", NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(0).Cells("IDD").Value)
        cmd.ExecuteNonQuery()
        Close(cmd)
    End Sub
    ''' <summary>
    ''' Reloads with the stored supplier ID.
    ''' </summary>
    Private Sub AxFindBar1_Find()
        Nacist()
    End Sub
End Class
