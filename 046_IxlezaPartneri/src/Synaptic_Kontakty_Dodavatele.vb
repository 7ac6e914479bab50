' Loads suppliers into a single-select grid, heading the list with a synthetic row of ID -1 that
' stands for all suppliers, and passes the query through the find bar before running it. Nacist
' builds and runs the SQL, binds the result, then selects a requested row or the first row. That
' selection fires AfterSelectChange, which stores the ID behind SelectedID and raises
' event_OnIDChange. Each find bar search reloads through Nacist.
Imports Ixleza
Imports System.Reflection

Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.Misc

Partial Public Class Synaptic_Kontakty_Dodavatele

    Public Sub New()
        Me.InitializeComponent()
        ' Sets up the find bar with the Nazev_Firmy and Datum fields; Nacist later hands its query
        ' to the find bar.
        Me.AxFindBar1.Init_FindBar("Nazev_Firmy:Název", "Nazev_Firmy", "Datum:Datum", "Datum")
    End Sub

    Public Event event_OnIDChange(ByVal NewID As Integer)
    ''' <summary>
    ''' Stays -1 until a row is selected, and goes back to -1 whenever reading the selected row
    ''' fails; -1 is also the ID of the all-suppliers row.
    ''' </summary>
    Private iSelectedID As Integer = -1
    Public ReadOnly Property SelectedID() As Integer
        Get
            Return iSelectedID
        End Get
    End Property


    Public Sub Nacist(Optional ByVal SelectedID As Integer = -1)
        Dim SQL, Sql_inner As String
        Sql_inner = "" & _
                "SELECT	" & _
                "		-1 as ID, " & _
                " 						'<všichni dodavatelé>' as Nazev_Firmy  " & _
                "UNION" & _
                "				SELECT	" & _
                "		ID, " & _
                " 						v_KONTAKTY_dodavatele.Zkratka + ' - ' + v_KONTAKTY_dodavatele.Nazev as " & _
                " Nazev_Firmy " & _
                "FROM	" & _
                "			v_KONTAKTY_dodavatele " & _
                "WHERE	" & _
                "		JeDodavatel=1  "
        ' The text the find bar returns is wrapped as derived table DTBL, so the ORDER BY covers
        ' both the synthetic row and the supplier rows.
        Sql_inner = AxFindBar1.SQL_GetTextQry(Sql_inner)
        SQL = "" & _
            "SELECT * FROM (" & Sql_inner & ") DTBL " & _
            "ORDER BY    " & _
            "Nazev_Firmy "
        Try
            'Dodavatele
            Dim cmd As New SqlClient.SqlCommand(SQL, Core.NETCore.Database.Connection)
            Dim dTbl As New DataTable
            dTbl.Load(cmd.ExecuteReader)
            Grd_Dodavatele_Ridici.DataSource = dTbl
            ' Close runs only after Load has read the whole reader into the table.
            Core.NETCore.Database.Close(cmd)
            ' For example, Nacist(42) scans the rows for ID 42 and selects that row, or the first
            ' row if none matches. With the default -1, the first row is taken at once. With zero
            ' rows, Rows(0) throws and the error handler reports it.
            If SelectedID <> -1 Then
                Dim i As Integer = 0 : While i <= Grd_Dodavatele_Ridici.Rows.Count - 1
                    If Grd_Dodavatele_Ridici.Rows(i).Cells("ID").Value = SelectedID Then
                        Grd_Dodavatele_Ridici.Rows(i).Selected = True
                        Grd_Dodavatele_Ridici.Rows(i).Activate()
                        GoTo j_exita
                    End If
                    i += 1 : End While
                Grd_Dodavatele_Ridici.Rows(0).Selected = True
                Grd_Dodavatele_Ridici.Rows(0).Activate()
' Reached by the jump after a match, so the fallback to the first row is skipped.
j_exita:        Exit Sub
            Else
                Grd_Dodavatele_Ridici.Rows(0).Selected = True
                Grd_Dodavatele_Ridici.Rows(0).Activate()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Grd_Dodavatele_Ridici_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd_Dodavatele_Ridici.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Sychronized
        ' Column 0 is the ID, kept in the data for selection but hidden; column 1 shows
        ' abbreviation and name.
        Grd_Dodavatele_Ridici.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd_Dodavatele_Ridici.DisplayLayout.Bands(0).Columns(1).Header.Caption = Translator.LocalizedString(554)
    End Sub

    Private Sub Grd_Dodavatele_Ridici_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd_Dodavatele_Ridici.InitializeRow

    End Sub

    Private Sub Grd_Dodavatele_Ridici_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd_Dodavatele_Ridici.AfterSelectChange
        Try
            ' When nothing is selected, Item(0) throws, so the Catch resets the ID and reports -1.
            iSelectedID = Grd_Dodavatele_Ridici.Selected.Rows.Item(0).Cells("ID").Value
            RaiseEvent event_OnIDChange(CInt(Grd_Dodavatele_Ridici.Selected.Rows.Item(0).Cells("ID").Value))
        Catch ex As Exception
            iSelectedID = -1
            RaiseEvent event_OnIDChange(-1)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Nacist()
    End Sub

    Private Sub TxtFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Key code 13 is Enter.
        If Asc(e.KeyChar) = 13 Then
            Call Nacist()
        End If
    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Call Nacist()
    End Sub



End Class
