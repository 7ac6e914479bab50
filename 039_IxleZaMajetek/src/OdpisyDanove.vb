' Shows the MAJETEK_Odpisy rows of one asset whose ID_TypOdpisu is 2 in a grid, and lets the user
' add, edit, delete and refresh them. nacist must run first: it stores the asset ID in iIDMajetek,
' which every later action reuses, and rebinds the grid from a fresh query. Add and Edit open an
' AddDanovyOdpis dialog and reload only when it closes with OK. Delete removes the selected rows
' by ID and then reloads. Toolbar clicks and grid double-clicks route into these methods, while
' grd_InitializeLayout sets captions, formats and a sum footer on each bind.
Imports Core.Ciselniky.Translator

Public Class OdpisyDanove

    ''' <summary>
    ''' Stays -1 until nacist is called, so any action before that passes -1 as the asset ID.
    ''' </summary>
    Private iIDMajetek As Integer = -1

    Public Sub nacist(ByVal IDMajetek As Integer)
        Try
            iIDMajetek = IDMajetek
            ' The asset ID is concatenated into the text as an integer, so ID 15 gives
            ' "ID_Majetek=15 AND MAJETEK_Odpisy.ID_TypOdpisu=2". The LEFT JOIN keeps rows whose
            ' user ID has no match, with an empty Uzivatel.
            Dim sSQL As String = "SELECT " & _
                                 "         MAJETEK_Odpisy.ID, " & _
                                 "               MAJETEK_Odpisy.ID_Majetek, " & _
                                 "                MAJETEK_Odpisy.Datum, " & _
                                 "                MAJETEK_Odpisy.Castka, " & _
                                 "                std_uzivatele.Uzivatel, " & _
                                 "                 MAJETEK_Odpisy.Poznamka " & _
                                 "                 FROM  MAJETEK_Odpisy " & _
                                 "               LEFT JOIN std_uzivatele ON MAJETEK_Odpisy.ID_Uzivatel = std_Uzivatele.ID" & _
                                 " WHERE " & _
                                 "         MAJETEK_Odpisy.ID_Majetek=" & iIDMajetek & " AND" & _
                                 " MAJETEK_Odpisy.ID_TypOdpisu=" & 2

            Dim adp As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
            Dim ds As DataSet = New DataSet
            adp.Fill(ds, "Tbl")
            ' Marking Datum read-only in the DataSet blocks in-place edits of the date in the
            ' grid.
            ds.Tables(0).Columns.Item("Datum").ReadOnly = True
            ' Binding raises grd_InitializeLayout, which looks up columns by the names selected in
            ' the query above.
            grd.SetDataBinding(ds, "Tbl")

            Core.NETCore.Database.Close(adp)
        Catch ex As Exception
            ' Query or binding errors go to the shared handler and are not rethrown, so the grid
            ' keeps whatever it showed before.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Add()
        ' A new ID is reserved before the dialog opens. Edit passes an existing row ID and False
        ' in the same positions.
        Using pOdpis As AddDanovyOdpis = New AddDanovyOdpis(Core.NETCore.Database.NewID("MAJETEK_Odpisy"), iIDMajetek, True)
            pOdpis.ShowDialog()
            If pOdpis.DialogResult = Windows.Forms.DialogResult.OK Then
                nacist(iIDMajetek)
            End If
        End Using
    End Sub

    Private Sub Edit()
        ' Acts only when exactly one row is selected; with none or several it does nothing.
        If grd.Selected.Rows.Count = 1 Then
            Using pOdpis As AddDanovyOdpis = New AddDanovyOdpis(grd.Selected.Rows(0).Cells("ID").Value, iIDMajetek, False)
                pOdpis.ShowDialog()
                If pOdpis.DialogResult = Windows.Forms.DialogResult.OK Then
                    nacist(iIDMajetek)
                End If
            End Using
        End If
    End Sub

    Private Sub Delete()
        ' One confirmation covers all selected rows, and any answer other than Yes leaves
        ' everything untouched.
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(169), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        Dim sqlCmd As SqlClient.SqlCommand
        For i As Integer = 0 To grd.Selected.Rows.Count - 1
            ' A fresh parameterised command is built for each row, and the ID is bound as @ID.
            sqlCmd = New SqlClient.SqlCommand("DELETE MAJETEK_Odpisy WHERE ID=@ID", Core.NETCore.Database.Connection)
            Try
                sqlCmd.Parameters.AddWithValue("@ID", grd.Selected.Rows(i).Cells("ID").Value)
                sqlCmd.ExecuteNonQuery()
            Catch ex As Exception
                ' On failure the loop stops: rows already deleted stay deleted, and the grid is
                ' not reloaded.
                Core.NETCore.Database.Close(sqlCmd)
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
                Exit Sub
            End Try
            Core.NETCore.Database.Close(sqlCmd)
        Next
        ' Reloads once, after every selected row has been deleted.
        nacist(iIDMajetek)
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Keys must match the toolbar tool keys; any other key is ignored.
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Refresh"
                nacist(iIDMajetek)
        End Select
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        Edit()
    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 1
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("ID_Majetek").Hidden = True

        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(180)
        e.Layout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(181)
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(182)
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(183)

        e.Layout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        ' Amounts show with spaces between thousands and two decimals, for example 1234567.5 as "1
        ' 234 567.50".
        e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

        ' Positions 1 to 4 order the visible columns; ID and ID_Majetek are hidden above.
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Castka").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Uzivatel").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 4

        ' grd_InitializeLayout runs on every rebind, so clearing first keeps exactly one sum;
        ' without it each reload would add another. The Summaries(0) calls below rely on that
        ' single entry.
        grd.DisplayLayout.Bands(0).Summaries.Clear()
        Me.grd.DisplayLayout.Bands(0).Summaries.Add("Celkem", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.grd.DisplayLayout.Bands(0).Columns("Castka"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
        grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
        grd.DisplayLayout.Bands(0).SummaryFooterCaption = ""

    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
