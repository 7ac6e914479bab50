' Shows the documents attached to one factoring record in a grid and lets the user add, edit and
' remove those links. Nacist is the single load path: it queries the link rows filtered by
' i_ID_Factoring, binds them to Grd (which fires the layout setup) and refreshes the toolbar
' state. Add, Edit and Delete each check the read-only flag first, and after a change they reload
' the grid and then raise ChangeState. i_ID_Factoring must be set before Nacist or Add is called,
' otherwise it still holds -1.
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core.NETCore.UI

Public Class Synaptic_Factoring_Doklady
    ''' <summary>
    ''' Stays -1 until the caller sets it; Nacist filters its query by it and Add writes it into
    ''' every new link row.
    ''' </summary>
    Public i_ID_Factoring As Integer = -1
    Public i_ID_Kontakt As Integer = -1
    Private iReadOnly As Boolean = False

    Public Event ChangeState()
    ''' <summary>
    ''' Exposes iReadOnly. When it is True, Add, Edit and Delete show a message and change nothing.
    ''' </summary>
    Public Property IsRedOnly() As Boolean
        Get
            Return iReadOnly
        End Get
        Set(ByVal value As Boolean)
            iReadOnly = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the grid from the database. The cursor is restored after the Try block, and because
    ''' the Catch does not rethrow, the wait cursor is cleared even when the query fails.
    ''' </summary>
    Sub Nacist()
        ' DoEvents around each cursor change lets the new cursor appear before the blocking query
        ' starts and after it ends.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            Dim sSQL As String

            ' The column order matters: Grd_InitializeLayout hides columns 0 to 3 by position, so
            ' moving a column in this SELECT changes which ones are hidden.
            sSQL = "SELECT      DOKLADY_Factoring.ID, " & _
            "           DOKLADY_Factoring.ID_Factoring, " & _
            "            DOKLADY_Factoring.ID_Doklad, " & _
            "           DOKLADY.ID_TypDokladu, " & _
            "            DOKLADY.Cislo_Dokladu, " & _
            "            DOKLADY_CIS_Druhy.Nazev as DruhDokladu , " & _
            "           std_NazevFirmy.Nazev_Firmy, " & _
            "            DOKLADY.Datum, " & _
            "            DOKLADY.Datum_Splatnost, " & _
            "            DOKLADY_Factoring.Castka as Castka_Puvodni, " & _
            "            a_Ciselnik.Val_2 as mena, " & _
            "           DOKLADY.Poznamka " & _
            "  FROM       DOKLADY INNER JOIN " & _
            "           DOKLADY_Factoring ON DOKLADY.ID = " & _
            "            DOKLADY_Factoring.ID_Doklad LEFT OUTER JOIN " & _
            "           DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = " & _
            "            DOKLADY_CIS_Druhy.ID  LEFT OUTER JOIN a_Ciselnik " & _
            "           ON DOKLADY_Factoring.ID_Mena = a_Ciselnik.ID LEFT OUTER JOIN std_NazevFirmy ON " & _
            "           DOKLADY.ID_Kontakt = std_NazevFirmy.ID " & _
            "           WHERE      DOKLADY_Factoring.ID_Factoring=" & i_ID_Factoring & " "


            Dim Tbl As DataSet
            Dim adepTbl As SqlClient.SqlDataAdapter

            Tbl = New DataSet
            adepTbl = New SqlClient.SqlDataAdapter(sSQL, Database.Connection)
            adepTbl.Fill(Tbl, "Tbl")
            ' The two date columns are made read-only on the DataTable before binding, so the grid
            ' cannot edit them.
            Tbl.Tables(0).Columns("Datum").ReadOnly = True
            Tbl.Tables(0).Columns("Datum_Splatnost").ReadOnly = True
            Grd.SetDataBinding(Tbl, "Tbl")
            Call Database.Close(adepTbl)
            Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)

            ' Called after every rebind, so the row-dependent tools match the new selection state.
            Set_Tlacitka()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs each time the grid gets a new layout, including after the rebind in Nacist, so it must
    ''' be safe to repeat.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' Clicking any cell selects the whole row, and extended selection allows several rows,
        ' which Delete then processes together.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        Grd.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
        Grd.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray
        Grd.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Grd.DisplayLayout.Bands(0).ColHeadersVisible = True

        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed

        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0

        ' Hides ID, ID_Factoring, ID_Doklad and ID_TypDokladu by their position in the query. The
        ' values stay in the rows for Edit, Delete and the Doklad and Uhrady tools.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True

        Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(43)
        Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(44)
        Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(45)
        Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(46)
        Grd.DisplayLayout.Bands(0).Columns("Castka_Puvodni").Header.Caption = Translator.LocalizedString(47)
        Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(48)
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(49)

        Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Castka_Puvodni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Format = ""
        ' The amount format prints two decimals, and the summary below uses the same pattern so
        ' the total matches the rows.
        Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
        Grd.DisplayLayout.Bands(0).Columns("Castka_Puvodni").Format = "# ### ##0.00"

        Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Width = 80
        Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Width = 100
        Grd.DisplayLayout.Bands(0).Columns("Datum").Width = 90
        Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Width = 90
        Grd.DisplayLayout.Bands(0).Columns("Castka_Puvodni").Width = 80
        Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 50
        ' The name column takes the width left over after the fixed columns, which add up to 490.
        ' For example, a grid 900 wide gives 900 - 510 = 390. A grid narrower than 510 gives a
        ' negative value.
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Width = Grd.Width - 510

        ' Clearing first keeps repeated layout initialisation from adding a second sum to the
        ' footer.
        Grd.DisplayLayout.Bands(0).Summaries.Clear()
        ' Adds a footer sum of Castka_Puvodni, shown under that column.
        Grd.DisplayLayout.Bands(0).Summaries.Add("Částka k úhradě", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka_Puvodni"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
        Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
        Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Celkem : "
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Dotted
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Dotted

        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        'Ayuda: http://blog.infragistics.com/archive/2009/04/17/how-to-show-da-lota-info-for-the-ultragridrow-class.aspx
        e.Layout.Bands(0).AutoPreviewField = "Poznamka"
        e.Layout.Bands(0).AutoPreviewEnabled = True
        e.Layout.Bands(0).AutoPreviewMaxLines = 1
        e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
        e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enables Delete, Doklad, Edit and Uhrady only when at least one row is selected. Add, Export
    ''' and Aktualizovat are not changed here.
    ''' </summary>
    Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Doklad").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Uhrady").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Doklad").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Uhrady").SharedProps.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Keyboard and mouse-up events re-evaluate the tools, because either can change the selection.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Opens Edit only when the double-click lands on a row or inside one. A double-click on a
    ''' header or an empty area finds no RowUIElement ancestor and does nothing. Edit acts on the
    ''' first selected row, which the row-select click has just set.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim ug As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim uiElement As Infragistics.Win.UIElement = CType(ug.DisplayLayout.UIElement, Infragistics.Win.ControlUIElementBase).LastElementEntered
        Dim rowElem As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf uiElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowElem = CType(uiElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            rowElem = CType(uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If rowElem Is Nothing Then Exit Sub
        End If
        Try
            Edit()
        Catch ex As Exception
            MsgboxTranslated(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Doklad and Uhrady use only the first selected row. Any exception from a tool, such as having
    ''' no selection, is shown to the user as a message box.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    Call Add()
                Case "Delete"
                    Call Delete()
                Case "Doklad"
                    Call Doklady.UniversalController.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Doklad").Value))
                Case "Edit"
                    Edit()
                Case "Export"
                    Call Exporting.DataExporter.ExportGrid(Me.Grd)
                Case "Aktualizovat"
                    Call Nacist()
                Case "Uhrady"
                    Call Core.Uhrady.Uhrada.UHRADY_Show(CInt(Grd.Selected.Rows(0).Cells("ID_Doklad").Value))
                Case Else
            End Select
        Catch ex As Exception
            MsgboxTranslated(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick documents, passing a window from one month ago to now, and creates one
    ''' link row per returned ID. An empty pick still reloads the grid and raises ChangeState.
    ''' </summary>
    Private Sub Add()
        ' The read-only flag gates Add, Edit and Delete.
        If Me.iReadOnly Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Uzamčeno pro editaci.", 64 + 0)
        Else
            Dim IdPolozkyDokladu As List(Of Integer) = Doklady.UI.ListGroup(True, Now.AddMonths(-1), Now, Doklady.Vydane.Enums.StavUhrady.Vse)

            For Each dokladId As Integer In IdPolozkyDokladu
                ' Each document gets its own ID from Database.NewID before AddNewSave fills in
                ' that row.
                AddNewSave(Database.NewID("DOKLADY_Factoring"), dokladId, i_ID_Factoring)
            Next

            Call Nacist()
            RaiseEvent ChangeState()
        End If

    End Sub

    ''' <summary>
    ''' The dialog receives the link row ID and the factoring ID. The grid is reloaded and
    ''' ChangeState raised only when the dialog returns OK.
    ''' </summary>
    Private Sub Edit()
        If Me.iReadOnly Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Uzamčeno pro editaci.", 64 + 0)
            Exit Sub
        End If
        Dim xAdd As New AddPolozkaFactoring(CInt(Grd.Selected.Rows(0).Cells("ID").Value), i_ID_Factoring, False)
        If xAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call Nacist()
            RaiseEvent ChangeState()
        End If
    End Sub
    ''' <summary>
    ''' Removes every selected link row, after a confirmation whose answer must be vbYes.
    ''' </summary>
    Private Sub Delete()
        Dim i As Integer
        If Me.iReadOnly Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Uzamčeno pro editaci.", 64 + 0)
        Else
            If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit označené položky?", 4) = vbYes Then
                ' All IDs are read from the current selection before Nacist rebinds the grid and
                ' discards that selection.
                For i = 0 To Grd.Selected.Rows.Count - 1
                    Call Database.DeleteRecord("DOKLADY_Factoring", CInt(Val(Grd.Selected.Rows(i).Cells("ID").Value)))
                Next
                Call Nacist()
                RaiseEvent ChangeState()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the row whose ID is NewID with the document's foreign currency and foreign amount, the
    ''' server's current time, an empty note, and the document and factoring IDs. The amount goes
    ''' through Database.cSQLnum before it is placed in the SQL text.
    ''' </summary>
    Private Sub AddNewSave(ByVal NewID As Integer, ByVal IDDoklad As Integer, _
                ByVal IDFactoring As Integer)
        Dim oCmd As SqlClient.SqlCommand
        oCmd = New SqlClient.SqlCommand("UPDATE DOKLADY_Factoring SET ID_Mena=" & Doklady.UniversalController.Castka(IDDoklad).IDMenaCizi & ", Castka=" & Database.cSQLnum(Doklady.UniversalController.Castka(IDDoklad).Castka_Cizi) & ", Datum=getdate(), Poznamka='', ID_Doklad=" & IDDoklad & ", ID_Factoring=" & IDFactoring & " where ID=" & NewID, Database.Connection)
        oCmd.ExecuteNonQuery()
        Call Database.Close(oCmd)
    End Sub

End Class
