' Shows one employee's warning and commendation records in a grid and lets the user add, edit and
' delete them. The public Nacist overload stores the employee and relationship IDs, then the
' private Nacist builds a query, lets the find bar adjust it, fills a DataSet and binds it to the
' grid. Add, Edit and Delete all call the private Nacist again after a change, so the grid is
' always reloaded from the database. Toolbar clicks, grid double-clicks and find-bar searches all
' route into these same methods.
Namespace Zamestnanci
Public Class ctlNapomenutiPochvaly

    ''' <summary>
    ''' Both IDs stay -1 until the public Nacist is called, and Add passes them on as they are, so
    ''' Nacist must run before the user can add records.
    ''' </summary>
    Dim iIDZamestnanec As Integer = -1
    Dim iIDPomer As Integer = -1

    Public Sub Nacist(ByVal IDZamestnanec As Integer, ByVal IDPomer As Integer)
        iIDZamestnanec = IDZamestnanec
        iIDPomer = IDPomer
        Nacist()
    End Sub

    ''' <summary>
    ''' The query filters only on the employee ID; the relationship ID is used only when opening the
    ''' edit dialog.
    ''' </summary>
    Private Sub Nacist()
        Try

            Dim sSQL As String
            Dim dta As SqlClient.SqlDataAdapter
            Dim ds As DataSet
            sSQL = "SELECT " _
                & " PERSONALISTIKA_VystrahyPochvaly.ID, " _
                & "       PERSONALISTIKA_VystrahyPochvaly.ID_Typ, " _
                & "       PERSONALISTIKA_VystrahyPochvaly.ID_Zamestnanec, " _
                & "       PERSONALISTIKA_VystrahyPochvaly.ID_Pomer, " _
                & "       PERSONALISTIKA_VystrahyPochvaly.ID_Zavedl, " _
                & "       TypyZaznamu.Val_1 as TypZaznamu, " _
                & "       PERSONALISTIKA_VystrahyPochvaly.Datum, " _
                & "       PERSONALISTIKA_VystrahyPochvaly.Popis, " _
                & "       Zavedl.Uzivatel as UzivatelZavedl" _
                & "" _
                & " FROM  " _
                & " PERSONALISTIKA_VystrahyPochvaly " _
                & "           LEFT JOIN " _
                & "       v_UZIVATELE_Jmeno Zavedl " _
                & "       ON PERSONALISTIKA_VystrahyPochvaly.ID_Zavedl = Zavedl.ID " _
                & "       LEFT JOIN " _
                & "       a_Ciselnik TypyZaznamu " _
                & "       ON PERSONALISTIKA_VystrahyPochvaly.ID_Typ = TypyZaznamu.ID" _
                & " WHERE " _
                & " ID_Zamestnanec=" & iIDZamestnanec
            ' The find bar rewrites the base query, so its search conditions apply on top of the
            ' employee filter.
            sSQL = AxFindBar1.SQL_GetTextQry(sSQL)
            ' The query is wrapped as a derived table so rows are always ordered by ID, whatever
            ' the find bar added to the inner query.
            sSQL = "SELECT * from (" & sSQL & ") DTBLORDER ORDER BY ID "
            ds = New DataSet()
            dta = New SqlClient.SqlDataAdapter(sSQL, Core.NETCore.Database.connection)
            ds.Clear()
            dta.Fill(ds, "Tbl")
            Grd.SetDataBinding(ds, "Tbl")
            Core.NETCore.Database.Close(dta)
            Set_Tlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeaderLines = 2

        ' These five indexes are hidden by position, and they match the first five columns of the
        ' SELECT (ID, ID_Typ, ID_Zamestnanec, ID_Pomer, ID_Zavedl). Reordering that column list
        ' would change which columns get hidden.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns("TypZaznamu").Header.Caption = "Typ záznamu"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum" & vbNewLine & "zavedení"
        e.Layout.Bands(0).Columns("Popis").Header.Caption = "Popis"
        e.Layout.Bands(0).Columns("UzivatelZavedl").Header.Caption = "Zavedl"

        e.Layout.Bands(0).Columns("TypZaznamu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Popis").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("UzivatelZavedl").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("TypZaznamu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        e.Layout.Bands(0).Columns("TypZaznamu").CellAppearance.FontData.Name = "Arial"

        AxFindBar1.LoadVzhled(Grd, "ZAZAMYUZAMESTNANCU_32456456_SEDR")

    End Sub
    ''' <summary>
    ''' Edit works on a single row, so its button is enabled only when exactly one row is selected.
    ''' With zero rows or two rows selected, the button is disabled.
    ''' </summary>
    Private Sub Set_Tlacitka()
        ' This check runs after every reload, key press and mouse release, so the button state
        ' keeps up with the selection.
        If Grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If

    End Sub
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim ui As Infragistics.Win.UIElement
        Dim rowUI As Infragistics.Win.UltraWinGrid.RowUIElement
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid
        grid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ui = grid.DisplayLayout.UIElement.LastElementEntered

        ' A double-click opens the editor only when it lands on a row or on an element inside one.
        ' Double-clicks on headers or empty space leave through Exit Sub.
        If TypeOf ui Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowUI = CType(ui, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            rowUI = ui.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If rowUI Is Nothing Then
                Exit Sub
            End If
        End If

        Edit()

    End Sub
    Public Sub Add()
        Try

            ' A new record gets a fresh ID from the database layer before the dialog opens, and
            ' the last argument is True. Edit passes the selected row's ID and False instead.
            Dim frm As AddZaznamZamestnance = New AddZaznamZamestnance(Core.NETCore.Database.NewID("PERSONALISTIKA_VystrahyPochvaly"), iIDZamestnanec, iIDPomer, True)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    Public Sub Edit()
        Try

            ' This reads the first selected row. If nothing is selected, the exception goes to the
            ' error handler.
            Dim frm As AddZaznamZamestnance = New AddZaznamZamestnance(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDZamestnanec, iIDPomer, False)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    Private Sub Delete()
        Dim tSQLComand As SqlClient.SqlCommand
        Try
            ' Any answer other than Yes jumps past both the deletes and the reload.
            If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit Vybrané záznamy?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then GoTo konec
            ' Each selected row is deleted by its own parameterized command. The grid is reloaded
            ' only once, after all of them have run.
            For I As Integer = 0 To Grd.Selected.Rows.Count - 1
                tSQLComand = New SqlClient.SqlCommand("DELETE PERSONALISTIKA_VystrahyPochvaly WHERE ID=@ID", Core.NETCore.Database.connection)
                tSQLComand.Parameters.AddWithValue("@ID", Grd.Selected.Rows(I).Cells("ID").Value)
                tSQLComand.ExecuteNonQuery()
                Core.NETCore.Database.Close(tSQLComand)
            Next
            Nacist()
konec:
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Tool keys must match these strings exactly; any other key, including Export, does
            ' nothing.
            Select Case e.Tool.Key
                Case "Edit"
                    Edit()
                Case "Add"
                    Add()
                Case "Delete"
                    Delete()
                Case "Export"
            End Select

        Catch
            ' Errors that reach this point are shown as a translated message box with the error
            ' text.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub


    Public Sub New()


        ' Diese Zeile ist für den Designer erforderlich.
        InitializeComponent()
        ' The search-field names (TypZaznamu, Popis, UzivatelZavedl) and the date field Datum
        ' match the column aliases in the Nacist query. Renaming an alias there would break the
        ' search on that field.
        AxFindBar1.Init_FindBar("TypZaznamu:Typ záznamu;Popis:Popis záznamu;UzivatelZavedl:Zavedl", "<ALL>", "Datum:Datum zavedení", "Datum")

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

End Class
End Namespace
