' Shows the parts of one assembly from SKLAD_Produkty_Kusovnik in a two-level grid: a fixed parent
' band of two category rows with the part rows grouped beneath them by ID_Typ. The public
' Nacist(IDCelek) stores the assembly ID in a field that the reload, Add and Edit all read, so it
' has to run first. Toolbar clicks dispatch to add, edit, delete, refresh or export, and each
' confirmed dialog or delete reloads the grid. Button state is recomputed after every load and
' every selection change.
Imports Ixleza.Cross.VyrobaService
Imports System.Windows.Forms
Imports Core.NETCore
Imports Core.NETCore.Vyroba


''' <summary>
''' Kusovník výrobku
''' </summary>
Public Class ctlKusovnik
    ''' <summary>
    ''' Stays -1 until Nacist(IDCelek) runs, so a reload before that filters on ID_Celek=-1.
    ''' </summary>
    Private iIDCelek As Integer = -1
#Region " Public "
    Public Sub Nacist(ByVal IDCelek As Integer)
        ' Stored before the reload because the private Nacist builds its WHERE clause from this
        ' field.
        Me.iIDCelek = IDCelek
        Nacist()
    End Sub
#End Region
#Region " Private "

    Private Sub Nacist()
        Try
            ' Builds the parent table from literal rows with IDs 1 and 3. Part rows attach to
            ' these IDs through their ID_Typ value.
            Dim TblTopSql As String = "SELECT   " & 1 & " as ID , 'Zboží (katalogové karty)' as Nazev " & _
           "       UNION SELECT   " & 3 & " as ID , 'Služby (nezbožové karty)' as Nazev " & _
           "        "
            ' The CASE expressions take code, name and unit from the std_Produkty alias for type 1
            ' and from the KS alias for type 3. Every other type gets 'N/A'. ID_Typ is aliased as
            ' ID_Parent so it can serve as the child key of the relation.
            Dim sql As String = "SELECT     SKLAD_Produkty_Kusovnik.ID, " & _
                 "            SKLAD_Produkty_Kusovnik.ID_Typ as ID_Parent, " & _
                       "            CASE WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & 1 & " THEN std_Produkty.Kod_Zbozi" & _
                                " WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & 3 & " THEN KS.Kod_Zbozi ELSE 'N/A' END as Kod_Zbozi," & _
                                    "            CASE WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & 1 & " THEN std_Produkty.Nazev_Polozky" & _
                                " WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & 3 & " THEN KS.Nazev_Polozky ELSE 'N/A' END as Nazev_polozky," & _
                                        "            CASE WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & 1 & " THEN std_Produkty.MJednotka_Zkratka" & _
                                " WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & 3 & " THEN KS.MJednotka_Zkratka ELSE 'N/A' END as MJednotka_Zkratka," & _
                       "            SKLAD_Produkty_Kusovnik.Mnozstvi " & _
                    " FROM       SKLAD_Produkty_Kusovnik " & _
                            "           LEFT JOIN " & _
                            "           std_Produkty ON SKLAD_Produkty_Kusovnik.ID_Dil=std_Produkty.ID " & _
                                 "           LEFT JOIN " & _
                            "           std_Produkty PD ON SKLAD_Produkty_Kusovnik.ID_Dil=PD.ID " & _
                            "           LEFT  JOIN " & _
                            "           std_Produkty KS ON SKLAD_Produkty_Kusovnik.ID_Dil=KS.ID" & _
                    " WHERE      SKLAD_Produkty_Kusovnik.ID_Celek=" & iIDCelek & _
                    "              "
            ' Both result sets go into one DataSet, because a DataRelation can only link tables of
            ' the same set.
            Dim Tbl As New DataSet
            Dim DaTop As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(TblTopSql, Database.Connection)
            Dim Da1 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(sql, Database.Connection)

            DaTop.Fill(Tbl, "TblTop")
            Da1.Fill(Tbl, "Tbl1")

            ' Links TblTop.ID to Tbl1.ID_Parent. With this link the grid nests each part row under
            ' the category row whose ID equals its ID_Typ.
            Tbl.Relations.Add(Tbl.Tables("TblTop").Columns("ID"), Tbl.Tables("Tbl1").Columns("ID_Parent"))

            ' Binding to TblTop makes the categories band 0. Through the relation, the part rows
            ' become band 1.
            Grd.SetDataBinding(Tbl, "TblTop")
            Database.Close(DaTop)
            Database.Close(Da1)
            ' Expands both category rows. TblTop always has exactly these two rows.
            Grd.Rows(0).Expanded = True
            Grd.Rows(1).Expanded = True
        Catch ex As Exception
            ' Any error from the query, the relation or the binding goes to the shared handler.
            ' The Finally block still updates the buttons.
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Set_Tlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Columns 0 and 1 of band 1 are ID and ID_Parent, following the SELECT order, so both are
    ''' hidden. Widths are assigned twice, and the second block wins. The name column gets the grid
    ''' width minus 240, which is 150+50+40 for the other three. For example, a 640-pixel grid gives
    ''' the name column 400.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
        e.Layout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeadersVisible = False
        e.Layout.Bands(0).Columns(0).Hidden = True

        e.Layout.Bands(1).ColHeadersVisible = False
        e.Layout.Bands(1).Columns(0).Hidden = True
        e.Layout.Bands(1).Columns(1).Hidden = True

        e.Layout.Bands(1).Columns("Kod_Zbozi").Width = 100
        e.Layout.Bands(1).Columns("Nazev_Polozky").Width = 300
        e.Layout.Bands(1).Columns("Mnozstvi").Width = 100
        e.Layout.Bands(1).Columns("MJednotka_Zkratka").Width = 40

        e.Layout.Bands(1).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(1).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(1).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(1).Columns("MJednotka_Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(1).Columns("Kod_Zbozi").Format = ""
        e.Layout.Bands(1).Columns("Nazev_Polozky").Format = ""
        ' Quantities show one decimal place, so 3 is displayed as 3.0.
        e.Layout.Bands(1).Columns("Mnozstvi").Format = "#0.0"
        e.Layout.Bands(1).Columns("MJednotka_Zkratka").Format = "#0"

        e.Layout.Bands(1).Columns("Kod_Zbozi").Header.VisiblePosition = 1
        e.Layout.Bands(1).Columns("Nazev_Polozky").Header.VisiblePosition = 2
        e.Layout.Bands(1).Columns("Mnozstvi").Header.VisiblePosition = 3
        e.Layout.Bands(1).Columns("MJednotka_Zkratka").Header.VisiblePosition = 4

        e.Layout.Bands(1).Columns("Kod_Zbozi").Width = 150
        e.Layout.Bands(1).Columns("Nazev_Polozky").Width = Grd.Width - 240
        e.Layout.Bands(1).Columns("Mnozstvi").Width = 50
        e.Layout.Bands(1).Columns("MJednotka_Zkratka").Width = 40

        e.Layout.Bands(1).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(1).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(1).Columns("Mnozstvi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(1).Columns("Mnozstvi").CellAppearance.FontData.Name = "Arial"

    End Sub
#End Region
#Region " Handlers "
    ''' <summary>
    ''' The part type follows the selected category row: row index 0 gives StandardPart and row
    ''' index 1 gives Kusovnik. With no selection, or with a part row selected, it stays
    ''' StandardPart. A new ID is reserved before the dialog opens, and the grid reloads only when
    ''' the dialog returns OK.
    ''' </summary>
    Private Sub Add()
        Dim PartType As Enums.PartType = Enums.PartType.StandardPart
        If Grd.Selected.Rows.Count > 0 Then
            If Grd.Selected.Rows(0).Band.Index = 0 Then
                Select Case Grd.Selected.Rows(0).Index
                    Case 0
                        PartType = Enums.PartType.StandardPart
                    Case 1
                        PartType = Enums.PartType.Kusovnik
                End Select
            End If
        End If

        Dim ID As Integer = Database.NewID("SKLAD_Produkty_Kusovnik")
        Dim frm As New AddKusovnik(ID, iIDCelek, True, PartType)
        If frm.ShowDialog() = DialogResult.OK Then
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' Works only on a part row (band 1 or deeper). It opens the dialog for the first selected
    ''' row's ID, always with StandardPart.
    ''' </summary>
    Private Sub Edit()
        If Grd.Selected.Rows.Count < 1 Then Exit Sub
        If Grd.Selected.Rows(0).Band.Index < 1 Then Exit Sub
        Dim frm As New AddKusovnik(CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer), iIDCelek, False, Enums.PartType.StandardPart)
        If frm.ShowDialog() = DialogResult.OK Then
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Checks only that the first selected row is a part row. It then deletes each selected row by
    ''' its ID, reusing one command, and reloads once after the loop.
    ''' </summary>
    Private Sub Delete()
        If Grd.Selected.Rows.Count < 1 Then Exit Sub
        If Grd.Selected.Rows(0).Band.Index < 1 Then Exit Sub
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané položky kusovníku?", MsgBoxStyle.YesNo, Nothing, "") <> Microsoft.VisualBasic.MsgBoxResult.Yes Then Exit Sub
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        For I As Integer = 0 To Grd.Selected.Rows.Count - 1
            cmd.CommandText = "DELETE SKLAD_Produkty_Kusovnik WHERE ID=@ID"
            ' Clearing the parameters keeps exactly one @ID on the reused command for each
            ' iteration.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(I).Cells("ID").Value)
            cmd.ExecuteNonQuery()
        Next
        Database.Close(cmd)

        Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches on the tool key. Refresh reloads with the stored assembly ID, and Export hands
    ''' the grid as it is shown to the exporter.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub

    ''' <summary>
    ''' Edit and Delete are enabled only when the first selected row lies in band 1. With no
    ''' selection or a category row selected, both are disabled.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            If Grd.Selected.Rows(0).Band.Index > 0 Then
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The grid's edit event follows the same checks as the Edit button.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub
#End Region
#Region " Properties "
    ''' <summary>
    ''' Shows or hides the whole toolbar through the manager's Visible flag.
    ''' </summary>
    Public Property ViewTools() As Boolean
        Get
            Return Me.UltraToolbarsManager1.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.UltraToolbarsManager1.Visible = Value
        End Set
    End Property
#End Region
End Class
