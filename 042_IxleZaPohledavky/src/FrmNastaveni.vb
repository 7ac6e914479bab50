' Shows the rows of DOKLADY_Pohledavky_Automat, with each row's Reseni name, in a grid ordered by
' SortIndex, and lets the user add, edit, delete and export them. Nacist runs the query, binds the
' result as table "tbl", updates the toolbar buttons and reruns InitializeRow, which fills each
' row's readable waiting text. Add and Edit pass a record ID to FrmEditacePostupu through its Tag
' and call its Nacist before showing it. An OK result reloads the grid. The key and mouse handlers
' call Set_Tlacitka after each selection change, so the Edit and Delete buttons follow the
' selection.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Public Class FrmNastaveni
    ''' <summary>
    ''' Panel1 is brought to the front after designer setup so it draws above any controls it
    ''' overlaps.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Panel1.BringToFront()
    End Sub

    Public Sub Nacist()
        Try
            Dim sqltext As String
            ' Cekani is a constant '--' column, which gives the grid a cell that Grd_InitializeRow
            ' can overwrite with text. The LEFT OUTER JOIN keeps rows whose ID_Reseni has no
            ' match; their Reseni is null.
            sqltext = "SELECT        dbo.DOKLADY_Pohledavky_Automat.ID, " & _
                "               dbo.DOKLADY_Pohledavky_Automat.ID_Reseni, " & _
                "                dbo.DOKLADY_Pohledavky_Automat.DobaCekani, " & _
                "                dbo.DOKLADY_Pohledavky_Automat.TypCekani, " & _
                "                dbo.DOKLADY_Pohledavky_Automat.SortIndex , " & _
                "                dbo.DOKLADY_Pohledavky_CIS_Reseni.Nazev AS Reseni, " & _
                "                '--' as Cekani " & _
                " FROM           dbo.DOKLADY_Pohledavky_Automat LEFT OUTER JOIN " & _
                "               dbo.DOKLADY_Pohledavky_CIS_Reseni ON " & _
                "                dbo.DOKLADY_Pohledavky_Automat.ID_Reseni = " & _
                "                dbo.DOKLADY_Pohledavky_CIS_Reseni.ID " & _
                " ORDER BY       dbo.DOKLADY_Pohledavky_Automat.SortIndex  "


            Dim adapter As System.Data.SqlClient.SqlDataAdapter
            Dim data As New System.Data.DataSet
            adapter = New System.Data.SqlClient.SqlDataAdapter(sqltext, Core.NETCore.Database.Connection)
            adapter.Fill(data, "tbl")
            Grd.SetDataBinding(data, "tbl")
            ' The adapter is closed once the data sits in the bound DataSet, which keeps serving
            ' the grid.
            Core.NETCore.Database.Close(adapter)
            Set_Tlacitka()
            ' Forces InitializeRow to run again for every row, so Cekani is recomputed from
            ' DobaCekani and TypCekani.
            Me.Grd.Rows.Refresh(RefreshRow.FireInitializeRow)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.Bands(0).ColHeaderLines = 1
            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            ' Columns 0 to 3 are ID, ID_Reseni, DobaCekani and TypCekani in SELECT order, leaving
            ' only SortIndex, Reseni and Cekani visible. Reordering the query changes which
            ' columns are hidden.
            Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = Drawing.Color.WhiteSmoke
            Me.Grd.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = Drawing.Color.WhiteSmoke
            Grd.DisplayLayout.Bands(0).Columns("SortIndex").Header.Caption = Translator.LocalizedString(179)
            Grd.DisplayLayout.Bands(0).Columns("Reseni").Header.Caption = Translator.LocalizedString(180)
            Grd.DisplayLayout.Bands(0).Columns("Cekani").Header.Caption = "---"
            ' SortIndex is pinned at 40 wide and excluded from auto-sizing, so the
            ' ResizeAllColumns fit is shared only by the other visible columns.
            Dim leftColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = _
              Grd.DisplayLayout.Bands(0).Columns("SortIndex")

            With leftColumn
                .Width = 40
                .MaxWidth = 40
                .LockedWidth = True
                .MinWidth = 40
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            End With
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            Dim mytxt As String = ""
            ' Picks the Czech word for days by count: above 4 "dní", 2 to 4 "dny", 1 "den", 0
            ' "dní". A null value becomes "" and Val gives 0. Values matching none of these
            ' branches leave mytxt empty. Example: 3 gives "3 dny".
            If Val(e.Row.Cells("DobaCekani").Value & "") > 4 Then
                mytxt = Val(e.Row.Cells("DobaCekani").Value & "") & " dní"
            ElseIf Val(e.Row.Cells("DobaCekani").Value & "") <= 4 And Val(e.Row.Cells("DobaCekani").Value & "") > 1 Then
                mytxt = Val(e.Row.Cells("DobaCekani").Value & "") & " dny"
            ElseIf Val(e.Row.Cells("DobaCekani").Value & "") = 1 Then
                mytxt = Val(e.Row.Cells("DobaCekani").Value & "") & " den"
            ElseIf Val(e.Row.Cells("DobaCekani").Value & "") = 0 Then
                mytxt = Val(e.Row.Cells("DobaCekani").Value & "") & " dní"
            End If
            ' TypCekani 1 and 2 choose the two sentence templates, and any other value keeps the
            ' '--' placeholder. Example: DobaCekani 3 with TypCekani 2 gives "Počkat 3 dny od
            ' předchozí akce."
            Select Case Val(e.Row.Cells("TypCekani").Value & "")
                Case 1
                    e.Row.Cells("Cekani").Value = "Počkat " & mytxt & " od vytvoření balíku."
                Case 2
                    e.Row.Cells("Cekani").Value = "Počkat " & mytxt & " od předchozí akce."
            End Select
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Edit reads Selected.Rows(0), so Edit and Delete are enabled only while at least one row is
    ''' selected.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Proceeds only when the last element under the pointer is a row or lies inside one, so
    ''' double-clicking a header or empty area does nothing. Edit then uses the current selection,
    ''' which the click has already set under RowSelect.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = DirectCast(sender, UltraGrid)

        Dim element As UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement
        If TypeOf element Is RowUIElement Then
            row = DirectCast(element, RowUIElement)
        Else
            row = DirectCast(element.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If Nothing Is row Then
                Exit Sub
            End If
        End If
        Edit()
    End Sub

    Private Sub Add()
        Dim x As New FrmEditacePostupu
        x.AddNewMode = True
        ' A new ID is reserved before the dialog opens, and AddNewMode tells the dialog to create
        ' the record.
        x.Tag = Core.NETCore.Database.NewID("DOKLADY_Pohledavky_Automat")
        x.Nacist()
        If x.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If


    End Sub

    Private Sub Edit()
        Dim x As New FrmEditacePostupu
        ' Only the first selected row is edited, even when several are selected.
        x.Tag = Val(Grd.Selected.Rows(0).Cells("ID").Value)
        x.Nacist()
        If x.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub


    Private Sub Delete()
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané položky?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            ' Deletes every selected row by its ID, then reloads the grid once after the loop.
            For u As Integer = 0 To Grd.Selected.Rows.Count - 1
                Core.NETCore.Database.DeleteRecord("DOKLADY_Pohledavky_Automat", CInt(Val(Grd.Selected.Rows(u).Cells("ID").Value)), False, "")
            Next
            Nacist()
        End If
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' The event args are cast to ToolEventArgs to read the tool key, and unknown keys fall
            ' through with no action.
            Select Case DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key

                Case "Add"
                    Add()
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            End Select

        Catch ex As Exception
            ' Reloads after a failed action so the grid matches what actually reached the
            ' database.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Nacist()
        End Try
    End Sub

    ''' <summary>
    ''' The form loads nothing here, so the grid stays empty until Nacist is called.
    ''' </summary>
    Private Sub FrmNastaveni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
