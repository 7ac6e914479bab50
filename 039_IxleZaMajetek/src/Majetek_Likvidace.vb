' Builds a grid and a bottom toolbar in code and lists disposal protocols newest first, each with
' the count of assets linked to it. The toolbar and row double-click lead to Add, Edit or Delete.
' Add and Edit open FrmLikvidace modally and reload only when it returns OK. Delete runs four SQL
' statements per selected protocol and then reloads once.
Imports System.Data.SqlClient
Imports Core.NETCore.Database
Imports Ixleza.Controls.UI
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Seznam likvidačních protokolů (MAJETEK_Likvidace), který drží f_Seznam_Likvidace: nový protokol,
''' karta protokolu (FrmLikvidace), odstranění protokolu s uvolněním jeho majetku.
''' </summary>
Public Class Majetek_Likvidace
    Inherits System.Windows.Forms.UserControl

    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar

    Public Sub New()
        Grd = New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill, .Name = "Grd"}
        UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Dim Bar As New UltraToolbar("Tools") With {.DockedPosition = DockedPosition.Bottom}
        ' Each key is added twice: once to the manager's tool collection, whose SharedProps hold
        ' the caption and enabled state, and once as an instance on the bar. The captions set
        ' below therefore show on the bar buttons.
        For Each Klic In {"Karta", "Add", "Delete", "Refresh", "Export"}
            UltraToolbarsManager1.Tools.Add(New ButtonTool(Klic))
            Bar.NonInheritedTools.Add(New ButtonTool(Klic))
        Next
        UltraToolbarsManager1.Tools("Karta").SharedProps.Caption = "Karta"
        UltraToolbarsManager1.Tools("Add").SharedProps.Caption = "Nový protokol"
        UltraToolbarsManager1.Tools("Delete").SharedProps.Caption = "Odstranit"
        UltraToolbarsManager1.Tools("Refresh").SharedProps.Caption = "Aktualizovat"
        UltraToolbarsManager1.Tools("Export").SharedProps.Caption = "Export"
        Controls.Add(Grd)
        UltraToolbarsManager1.DockWithinContainer = Me
        UltraToolbarsManager1.Toolbars.Add(Bar)
    End Sub

    Public Sub Nacist()
        Try
            ' The subquery counts MAJETEK rows whose ID_Likvidace points to the protocol, giving 0
            ' when none do. The LEFT JOIN keeps protocols whose user has no name row.
            Dim SQL As String = "SELECT MAJETEK_Likvidace.ID, MAJETEK_Likvidace.Cislo, MAJETEK_Likvidace.Datum, " &
                                "v_UZIVATELE_Jmeno.Uzivatel, MAJETEK_Likvidace.Poznamka, " &
                                "(SELECT count(*) FROM MAJETEK WHERE MAJETEK.ID_Likvidace=MAJETEK_Likvidace.ID) as Pocet " &
                                "FROM MAJETEK_Likvidace LEFT JOIN v_UZIVATELE_Jmeno ON MAJETEK_Likvidace.ID_Uzivatel=v_UZIVATELE_Jmeno.ID"
            ' Protocols with the same Datum are ordered by ID descending, so the later-created one
            ' comes first.
            SQL = "SELECT * from (" & SQL & ") DTBLORDER ORDER BY Datum DESC, ID DESC"

            Dim Adapter As New SqlDataAdapter(SQL, Connection)
            Dim ds As New DataSet
            Adapter.Fill(ds, "Tbl")
            Grd.DataSource = ds.Tables(0)
            ' The adapter is closed through the shared Database.Close once the table has been
            ' filled.
            Close(Adapter)
            Set_Tlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("Cislo").Header.Caption = "Číslo protokolu"
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = "Vystavil"
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = "Poznámka"
        e.Layout.Bands(0).Columns("Pocet").Header.Caption = "Počet položek"
    End Sub

    Private Sub Set_Tlacitka()
        ' Karta needs exactly one selected row, and Delete needs at least one. For example, three
        ' selected rows leave Karta off and Delete on.
        UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = (Grd.Selected.Rows.Count = 1)
        UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = (Grd.Selected.Rows.Count > 0)
    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grd.DoubleClickRow
        ' Edit checks for exactly one selected row itself, so a double click reaches it even when
        ' that check fails.
        Edit()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add" : Add()
            Case "Karta" : Edit()
            Case "Delete" : Delete()
            Case "Refresh" : Nacist()
            Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub

    ''' <summary>Nový protokol: řádek vzniká předem, FrmLikvidace ho při zrušení sama odstraní.</summary>
    Private Sub Add()
        ' True opens the card for a new protocol under the ID created just before.
        Dim F As New FrmLikvidace(Core.NETCore.Database.NewID("MAJETEK_Likvidace"), True)
        If F.ShowDialog = DialogResult.OK Then Nacist()
    End Sub

    Private Sub Edit()
        ' With zero or several rows selected, nothing opens.
        If Grd.Selected.Rows.Count <> 1 Then Exit Sub
        Dim F As New FrmLikvidace(CInt(Grd.Selected.Rows(0).Cells("ID").Value), False)
        If F.ShowDialog = DialogResult.OK Then Nacist()
    End Sub

    ''' <summary>Jako zrušení nového protokolu ve FrmLikvidace: majetek se vrací do užívání, pohyby likvidace se mažou.</summary>
    Private Sub Delete()
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        If MsgboxTranslated("Opravdu odstranit vybrané likvidační protokoly?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        ' For each selected protocol, the linked movements with ID_Druh 7 are removed first, the
        ' assets are released with ID_Likvidace -1 and Is_Vyrazeno 0, the commission is cleared,
        ' and only then is the protocol row deleted.
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            For Each Prikaz As String In {"DELETE MAJETEK_Pohyby WHERE ID_Druh=7 AND ID_LikvidacniProtokol=@ID",
                             "UPDATE MAJETEK SET ID_Likvidace=-1,Is_Vyrazeno=0 WHERE ID_Likvidace=@ID",
                             "DELETE MAJETEK_Likvidace_Komise WHERE ID_Likvidace=@ID",
                             "DELETE MAJETEK_Likvidace WHERE ID=@ID"}
                Dim Cmd As New SqlCommand(Prikaz, Connection)
                ' Each statement gets its own command with @ID taken straight from the row's ID
                ' cell.
                Cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
                Cmd.ExecuteNonQuery()
                Close(Cmd)
            Next
        Next
        ' The list is reloaded once after all selected protocols have been processed.
        Nacist()
    End Sub

End Class
