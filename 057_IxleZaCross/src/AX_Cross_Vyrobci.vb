' Shows the CROSS_Vyrobci manufacturer records in an Infragistics grid, with toolbar commands to
' add, edit, delete, replace, export and refresh them. Nacist is the only loading path: it builds
' one of three queries, fills a DataSet, binds the grid, hides the key columns, selects the first
' row and then updates the toolbar through Set_Tlacitka. Add and Edit open an Add_Vyrobce dialog
' and, on OK, reload only the affected record by its ID. Delete and changes to the search box
' reload by search text. Search changes and Replace clicks are passed to the host through events.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient

Public Class AX_Cross_Vyrobci

    ''' <summary>
    ''' A VyrobceID other than -1 takes precedence and Hledat is ignored. With no ID, an empty
    ''' Hledat loads all rows. Otherwise it is a prefix match, so "Bos" loads names starting with
    ''' "Bos".
    ''' </summary>
    Public Sub Nacist(Optional ByVal Hledat As String = "", Optional ByVal VyrobceID As Long = -1)

        ' DoEvents runs before and after each cursor change, letting pending messages be processed
        ' around the blocking query.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            Dim SQLStr As String

            If VyrobceID <> -1 Then
                SQLStr = "SELECT      CROSS_Vyrobci.ID, " & _
                                    "CROSS_Vyrobci.ID_Typ, " & _
                                    "CROSS_Vyrobci.Nazev, " & _
                                    "CROSS_Vyrobci.TecDocBrandID " & _
                                    "from CROSS_Vyrobci " & _
                                    "where CROSS_Vyrobci.ID=" & VyrobceID & " " & _
                                    "order by Nazev"
            Else
                If Hledat <> "" Then
                    SQLStr = "SELECT CROSS_Vyrobci.ID, " & _
                                        "CROSS_Vyrobci.ID_Typ, " & _
                                        "CROSS_Vyrobci.Nazev , " & _
                                        "CROSS_Vyrobci.TecDocBrandID " & _
                                        "from CROSS_Vyrobci " & _
                                        "where Nazev like @Hledat " & _
                                        "order by Nazev"
                Else
                    SQLStr = "SELECT CROSS_Vyrobci.ID, " & _
                                    "CROSS_Vyrobci.ID_Typ, " & _
                                    "CROSS_Vyrobci.Nazev , " & _
                                    "CROSS_Vyrobci.TecDocBrandID " & _
                                    "from CROSS_Vyrobci " & _
                                    "order by Nazev"
                End If
            End If

            Dim Ds As New DataSet
            Dim Da As New SqlDataAdapter(SQLStr, Core.NETCore.Database.Connection)
            ' This condition mirrors the branch choice above, so @Hledat is added only when the
            ' SQL contains it. The appended % turns LIKE into a prefix match.
            If VyrobceID = -1 AndAlso Hledat <> "" Then
                Da.SelectCommand.Parameters.AddWithValue("@Hledat", Hledat & "%")
            End If

            Ds.Clear()
            Da.Fill(Ds, "Vyrobci")
            Grd.SetDataBinding(Ds, "Vyrobci")

            Core.NETCore.Database.Close(Da)

            ' Columns are hidden by position, so the SELECT column order (ID, ID_Typ first) must
            ' stay as it is. ID_Typ stays in the data because Grd_InitializeRow reads it for row
            ' colouring.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True

            Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = "Název výrobce"

            ' Selecting the first row makes Set_Tlacitka enable Edit, Delete and Replace whenever
            ' any rows were loaded.
            If Grd.Rows.Count > 0 Then
                Grd.Rows(0).Selected = True
            End If

            Set_Tlacitka()

        Catch ex As Exception
            ' After an error the code still falls through to the cursor reset below.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Selection is single-row, so Edit and Delete can rely on Selected.Rows(0) being the only
    ''' selected row.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            .Columns("TecDocBrandID").Header.Caption = "TecDocID"
        End With
    End Sub

    ''' <summary>
    ''' ID_Typ 1 is drawn steel blue and 2 light sea green. Other values keep the default colour,
    ''' including non-numeric text, which Val turns into 0. Errors are ignored.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Val(e.Row.Cells("ID_Typ").Text) = 1 Then
                e.Row.Appearance.ForeColor = Color.SteelBlue
            ElseIf Val(e.Row.Cells("ID_Typ").Text) = 2 Then
                e.Row.Appearance.ForeColor = Color.LightSeaGreen
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only the row-dependent tools are toggled. Add, Export and Aktualizovat stay as they are.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Replace").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Replace").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard navigation can change the selection, so toolbar state is recomputed here and on
    ''' MouseUp.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Public Event event_Find(ByVal Text As String)

    ''' <summary>
    ''' Every edit of the search text requeries the database and then notifies listeners with the
    ''' same text.
    ''' </summary>
    Private Sub TxtFind_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtFind.ValueChanged
        Nacist(TxtFind.Text)
        RaiseEvent event_Find(TxtFind.Text)
    End Sub

    Private Sub Add()

        Dim RsVyrobce As New ADODB.Recordset

        Dim AddForm As New Add_Vyrobce

        AddForm.AddNewMode = True
        ' Tag carries the ID reserved for the new record, and the reload after OK shows only that
        ' record.
        AddForm.Tag = Core.NETCore.Database.NewID("CROSS_Vyrobci")

        AddForm.Nacist()

        If AddForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist("", CLng(Val(AddForm.Tag)))
        End If

    End Sub

    Private Sub Edit()

        Dim RsVyrobce As New ADODB.Recordset

        Dim AddForm As New Add_Vyrobce

        ' Appending "" turns a Nothing cell value into an empty string, which Val turns into 0
        ' instead of failing.
        AddForm.Tag = Val(Grd.Selected.Rows(0).Cells("ID").Value & "")

        AddForm.Nacist()

        If AddForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist("", CLng(Val(AddForm.Tag)))
        End If

    End Sub

    Private Sub Delete()
        ' The reload reuses the current search text, so the filter is kept after a delete.
        If Core.NETCore.Database.DeleteRecord("CROSS_Vyrobci", CInt(Grd.Selected.Rows(0).Cells("ID").Value), True, "") Then
            Nacist(TxtFind.Text)
        End If
    End Sub

    Public Event event_NahraditClick()


    ''' <summary>
    ''' Edit runs only when the double-click landed on a row or on an element inside one. Clicks
    ''' elsewhere, such as on headers, return without doing anything. Errors from Edit are ignored.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grd.DoubleClick
        Dim igrd As UltraGrid = DirectCast(sender, UltraGrid)
        Dim element As Infragistics.Win.UIElement = igrd.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement
        If TypeOf element Is RowUIElement Then
            row = DirectCast(element, RowUIElement)
        Else
            row = DirectCast(element.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If row Is Nothing Then Return
        End If

        Try
            Edit()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Replace"
                RaiseEvent event_NahraditClick()

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

            ' Aktualizovat reloads every row, whatever the search box contains.
            Case "Aktualizovat"
                Nacist("")

        End Select

    End Sub

End Class
