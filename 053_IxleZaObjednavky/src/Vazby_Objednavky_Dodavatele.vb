' Shows in a grid the link records tied to one item id, each with the linked order's number, date,
' note, company name and a unit abbreviation, and lets the user delete links, export the grid,
' refresh it or open the linked order. A caller passes the id to the public Nacist, which stores
' it; the private Nacist builds the query from that field, loads the grid and then sets the
' toolbar state. Grid selection, key and mouse events re-run Set_Tlacitka so the enabled tools
' follow the selection. Toolbar clicks are dispatched in one handler, and iReadOnly blocks Add,
' Edit and Delete.
Imports Ixleza.Controls.UI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Core.NETCore.Ciselniky
Imports Ixleza.Controls


Public Class Vazby_Objednavky_Dodavatele
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' When True, Add, Edit and Delete show a locked message and return before doing anything else.
    ''' </summary>
    Public iReadOnly As Boolean = False
    ''' <summary>
    ''' Id placed in the query's WHERE clause; it stays -1 until the public Nacist is called, and
    ''' refresh and post-delete reloads reuse the stored value.
    ''' </summary>
    Private iIDPolozkaObjednavkyOdberatele As Integer = -1

    'HANDLE UPDATE OD
    Public Event OdEdit()

    ''' <summary>
    ''' Stores the id first so later parameterless reloads query the same item.
    ''' </summary>
    Public Sub Nacist(ByVal IDPolozkaObjednavkyOdberatele As Integer)
        iIDPolozkaObjednavkyOdberatele = IDPolozkaObjednavkyOdberatele
        Call Nacist()
    End Sub

    ''' <summary>
    ''' Any exception goes to the shared error handler and is not rethrown, and the Finally block
    ''' re-evaluates the toolbar even when loading fails.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim iQry As String
            ' Passed as -1 to the base-unit lookup, which fills the unit column.
            Dim MainUnitEverything As Integer = -1

            ' The id is an Integer, so concatenating it cannot inject text. The unit abbreviation
            ' is looked up once and embedded as a string literal, so every row shows the same
            ' unit; & "" turns Nothing into an empty string, and doubling single quotes keeps the
            ' literal valid SQL.
            iQry = "SELECT " & _
                          "OBJEDNAVKY_Polozky_Vazby.ID, " & _
                           "OBJEDNAVKY_Polozky_Vazby.ID_Polozka, " & _
                            "OBJEDNAVKY.ID as ID_Objednavka, " & _
                           "OBJEDNAVKY_Polozky_Vazby.Mnozstvi, " & _
                            "OBJEDNAVKY.Datum, " & _
                             "OBJEDNAVKY.Cislo_Objednavky as Cislo, " & _
                            "OBJEDNAVKY.Poznamka, " & _
                           "std_NazevFirmy.Nazev_Firmy as Dodavatel, " & _
                            "'" & Replace(Ciselnik.GetItem(Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(MainUnitEverything), Ciselniky_Sloupce.Zkratka_MernaJednotka) & "", "'", "''") & "' as MJednotky " & _
                      "FROM      " & _
                       "OBJEDNAVKY_Polozky_Vazby with (nolock)  " & _
                          "LEFT OUTER JOIN " & _
                          "OBJEDNAVKY_Polozky with (nolock) " & _
                          "ON  OBJEDNAVKY_Polozky_Vazby.ID_Polozka=OBJEDNAVKY_Polozky.ID " & _
                          "LEFT OUTER JOIN  " & _
                          "OBJEDNAVKY with (nolock) " & _
                          "ON OBJEDNAVKY_Polozky.ID_Objednavka=OBJEDNAVKY.ID " & _
                          "LEFT OUTER JOIN  " & _
                          "std_NazevFirmy  with (nolock) " & _
                          "ON OBJEDNAVKY.ID_Kontakt=std_NazevFirmy.ID" & _
                          " WHERE      OBJEDNAVKY_Polozky_Vazby.ID_PolozkaOdberatele=" & iIDPolozkaObjednavkyOdberatele

            Grd.LoadData(iQry, True)
        Catch ex As Exception
            ' The error is reported here rather than passed to the caller.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Set_Tlacitka()
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.Bands(0).ColHeaderLines = 1
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
            ' Columns are hidden by index, relying on the SELECT order ID, ID_Polozka,
            ' ID_Objednavka; reordering the query's columns would hide different ones.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns("Poznamka").Hidden = True

            'Nastavení caption
            With e
                .Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(356)
                .Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(357)
                .Layout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(358)
                .Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(359)
                .Layout.Bands(0).Columns("Dodavatel").Header.Caption = Translator.LocalizedString(360)
                .Layout.Bands(0).Columns("MJednotky").Header.Caption = Translator.LocalizedString(361)
            End With

            'Nastavení posunů textu v buňce
            e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            'Nastavení Formátů
            e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0"
            e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            e.Layout.Bands(0).Columns("Cislo").Format = ""
            e.Layout.Bands(0).Columns("Poznamka").Format = ""
            e.Layout.Bands(0).Columns("Dodavatel").Format = ""

            'Nastavení pozice
            e.Layout.Bands(0).Columns("Cislo").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns("Dodavatel").Header.VisiblePosition = 2

            e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 3
            e.Layout.Bands(0).Columns("Mnozstvi").Header.VisiblePosition = 4
            e.Layout.Bands(0).Columns("MJednotky").Header.VisiblePosition = 5
            e.Layout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 20


            e.Layout.Bands(0).Columns("Cislo").Width = 80
            e.Layout.Bands(0).Columns("Dodavatel").Width = 250
            e.Layout.Bands(0).Columns("Datum").Width = 80
            e.Layout.Bands(0).Columns("Mnozstvi").Width = 50
            ' Poznamka stays hidden as a column; its text appears as row preview instead.
            e.Layout.Bands(0).Columns("Poznamka").Width = 0
            e.Layout.Bands(0).Columns("MJednotky").Width = 50

            e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' The note is shown under each row in crimson, up to four lines.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 4
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White


        Catch ex As Exception
            ' Layout errors only show a message box, so the grid stays usable with whatever
            ' settings were applied before the failure.
            MsgBoxTranslated(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar rules: with no selection, Edit, Delete and mnDoklad are off; with one row, Edit and
    ''' Delete are on; with several, only Delete stays on.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

                ' ID_Objednavka can be NULL from the LEFT JOIN; & "" makes it "" and Val gives 0,
                ' so mnDoklad is disabled, while an id of 15 gives 15 and enables it.
                If (Val(Grd.Selected.Rows(0).Cells("ID_Objednavka").Value & "") > 0) Then
                    UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = False
                End If

            ' Opening or editing needs a single row, but deletion loops over every selected row.
            Case Is > 1
                UltraToolbarsManager1.Tools("mnDoklad").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End Select
    End Sub


    Public Sub Add()
        ' The read-only check is the only step here.
        If iReadOnly = True Then
            MsgBoxTranslated("Uzamčeno pro editaci.", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub
    Private Sub Edit()
        If iReadOnly = True Then
            MsgBoxTranslated("Uzamčeno pro editaci.", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub
    Private Sub Delete()
        If iReadOnly = True Then
            MsgBoxTranslated("Uzamčeno pro editaci.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Any answer other than Yes cancels without touching the database.
        If MsgBoxTranslated("Opravdu si přejete odstranit vybrané záznamy?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        ' Each link is deleted by its own command, with no shared transaction. If one delete
        ' throws, the earlier ones stay deleted, and the loop ends before OdEdit; the toolbar handler
        ' then reports the error and reloads the list.
        For i As Integer = 0 To (Grd.Selected.Rows.Count - 1)
            ' Each row gets its own command with the id passed as a parameter.
            Dim cmd As New SqlClient.SqlCommand("DELETE OBJEDNAVKY_Polozky_Vazby WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        Next
        ' Listeners hear about the change before the grid is reloaded from the database.
        RaiseEvent OdEdit()
        Nacist()
    End Sub

    ''' <summary>
    ''' Any exception from a tool is reported and the list is reloaded, so after a partly finished
    ''' delete the grid matches the database again.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try
            Select Case e.Tool.Key
                Case "Add"
                    Add()
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "Export"
                    ' Exports the grid as currently shown.
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "mnRefresh"
                    Nacist()
                Case "mnDoklad"
                    ' Uses the first selected row; the tool is only enabled with exactly one row
                    ' whose order id is positive. If the parent form does not implement IForm,
                    ' DirectCast throws and the Catch below handles it.
                    Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(DirectCast(CObj(Me.ParentForm), Ixleza.Controls.IForm), CInt(Grd.Selected.Rows(0).Cells("ID_Objednavka").Value))
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Nacist()
        End Try
    End Sub

    ''' <summary>
    ''' Edit runs only when the double-click lands on a row or inside one, so clicks on headers or
    ''' empty space do nothing, and only when exactly one row is selected.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim g As UltraGrid = DirectCast(sender, UltraGrid)
        Dim element As UIElement = g.DisplayLayout.UIElement.LastElementEntered
        Dim rowElement As RowUIElement
        If TypeOf element Is RowUIElement Then
            rowElement = DirectCast(element, RowUIElement)
        Else
            ' Walks up from a cell or other child element to its row; with no row ancestor the
            ' handler returns.
            rowElement = DirectCast(element.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If rowElement Is Nothing Then Return
        End If
        If Grd.Selected.Rows.Count = 1 Then
            Edit()
        End If
    End Sub


    ''' <summary>
    ''' Selection can change by mouse, keyboard or code, so several events re-run Set_Tlacitka to
    ''' keep the toolbar in step.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub


End Class
