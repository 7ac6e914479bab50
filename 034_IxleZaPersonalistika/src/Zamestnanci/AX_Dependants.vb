' Shows one user's training and exam records in an Infragistics grid and lets the user add, edit
' and delete them from a toolbar. Init must run first: it stores the user ID and the read-only
' flag, hides toolbar tools, then calls Nacist. Nacist queries the records for that user, rebinds
' the grid and calls Set_Tlacitka, which enables Edit and Delete from the selection count; every
' selection change calls Set_Tlacitka again. After a successful add or edit the grid is reloaded
' and the affected row is found by ID and selected again.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinToolbars

Namespace Zamestnanci
Public Class AX_Dependants
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Stays -1 until Init runs, and Nacist puts it straight into its WHERE clause, so a load
    ''' before Init filters on -1.
    ''' </summary>
    Dim _ID As Integer = -1
    Dim _rdonly As Boolean

    Public Sub Init(ByVal IDUser As Long, Optional RDOnly As Boolean = False)
        '##################################################################
        '                   Inicialazace uzivatele
        '##################################################################
        _rdonly = RDOnly
        _ID = IDUser

        'nastaveni tlacitek
        If _rdonly Then
            ' Tools are hidden by their position in the Tools collection, not by key, so
            ' reordering the toolbar tools changes which buttons read-only mode hides.
            Me.UltraToolbarsManager1.Tools(0).SharedProps.Visible = False
            Me.UltraToolbarsManager1.Tools(2).SharedProps.Visible = False

        End If

        ' Nacist ends by calling Set_Tlacitka, so the buttons match the new, empty selection.
        Nacist()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            ' Clicking a cell selects the whole row, and Selected.Rows is what drives the buttons,
            ' edit and delete.
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = RowSizing.Free
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0

            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray

            e.Layout.Bands(0).ColHeadersVisible = True
            'ID skryjem
            e.Layout.Bands(0).Columns(0).Hidden = True
            ' These column keys must match the aliases in Nacist's SELECT, or the layout code
            ' fails and the Catch shows the error.
            e.Layout.Bands(0).Columns("TypS").Header.Caption = "Typ"
            e.Layout.Bands(0).Columns("TypS").Width = 70
            e.Layout.Bands(0).Columns("Druh").Header.Caption = "Druh"
            e.Layout.Bands(0).Columns("Druh").Width = 110
            e.Layout.Bands(0).Columns("Specifikace").Header.Caption = "Specifikace"
            e.Layout.Bands(0).Columns("Specifikace").Width = 150
            e.Layout.Bands(0).Columns("PlatnostOd").Header.Caption = "Platnost od"
            e.Layout.Bands(0).Columns("PlatnostOd").Width = 60
            e.Layout.Bands(0).Columns("PlatnostDo").Header.Caption = "Platnost do"
            e.Layout.Bands(0).Columns("PlatnostDo").Width = 60
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White


            e.Layout.Bands(0).ColHeaderLines = 1
            Me.Grd.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            Me.Grd.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Sub Nacist()
        ' Typ 1 becomes the first label and any other value, NULL included, becomes the second.
        ' The LEFT JOIN keeps records whose Druh has no match in a_Ciselnik, and their Druh shows
        ' as empty. Rows are sorted by Typ descending, then by Val_1.
        Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT UZIVATELE_Skoleni.ID, CASE Typ WHEN 1 THEN 'Školení' ELSE 'Zkoušky' END AS TypS, Val_1 AS Druh, Specifikace, PlatnostOd, PlatnostDo " & _
                                                      "FROM dbo.UZIVATELE_Skoleni LEFT OUTER JOIN dbo.a_Ciselnik ON dbo.UZIVATELE_Skoleni.Druh = dbo.a_Ciselnik.ID " & _
                                                      "WHERE ID_Uzivatel = " & _ID & " ORDER BY Typ DESC, Val_1", Core.NETCore.Database.Connection)
        Dim ds As DataSet = New DataSet()
        da.Fill(ds, "tbl")
        ' Nahrání dat do gridu
        Me.Grd.BeginUpdate()
        ' Rebinding replaces the data source and clears the selection, which is why fncAdd and
        ' fncEdit look up their row again afterwards.
        Me.Grd.SetDataBinding(ds, "tbl")
        Me.Grd.EndUpdate()
        Core.NETCore.Database.Close(da)

        Set_Tlacitka()
    End Sub

    Private Sub Set_Tlacitka()
        ' For example, 0 selected rows disable both tools, 1 enables both, and 3 enable only
        ' Delete, since fncDelete handles many rows but fncEdit handles only one.
        Select Case Grd.Selected.Rows.Count
            Case 0
                Me.UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
            Case 1
                Me.UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
            Case Else
                Me.UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
        End Select
    End Sub
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            ' Errors from the edit dialog are shown to the user here.
            If Grd.Selected.Rows.Count = 1 Then fncEdit()
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Sub fncAdd()
        ' Novy ID
        Dim ID As Integer = Core.NETCore.Database.NewID("UZIVATELE_Skoleni")

        ' Passes 0 as the first argument, where fncEdit passes 1, with the user ID and the ID
        ' taken just before.
        Dim frm As New frm_Skoleni_Edit(0, _ID, ID)

        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Nahrát grid
            Nacist()
            ' Zapneni radky s hledanym ID
            Dim row As Long = 0
            For row = 0 To Grd.Rows.Count - 1
                ' The cell text is compared with the numeric ID. VB converts between the two for
                ' the comparison.
                If Grd.Rows(row).Cells("ID").Text = ID Then
                    Grd.Rows(row).Activated = True
                    Grd.Rows(row).Selected = True
                    Exit For
                End If
            Next
        Else
            ' When the dialog is not confirmed, any row stored under the ID taken before the
            ' dialog is deleted, so a cancelled add leaves no record behind.
            Dim da As SqlDataAdapter = New SqlDataAdapter("DELETE FROM UZIVATELE_Skoleni WHERE ID = " & ID, Core.NETCore.Database.Connection)
            da.SelectCommand.ExecuteNonQuery()
            Core.NETCore.Database.Close(da)
        End If
        ' The form is disposed whether or not the dialog was confirmed.
        frm.Dispose()
        frm = Nothing
    End Sub
    Sub fncEdit()
        If Grd.Selected.Rows.Count = 1 Then
            ' The ID is parsed from the hidden ID cell's text. It fails if that text is not
            ' numeric.
            Dim ID As Long = CType(Grd.Selected.Rows(0).Cells("ID").Text, Long)

            Dim frm As New frm_Skoleni_Edit(1, _ID, ID)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Nahrát grid
                Nacist()

                ' Zapneni radky s hledanym ID
                For row As Long = 0 To Grd.Rows.Count - 1
                    If Grd.Rows(row).Cells("ID").Text = ID Then
                        Grd.Rows(row).Activated = True
                        Grd.Rows(row).Selected = True
                        Exit For
                    End If
                Next
            End If
            frm.Dispose()
            frm = Nothing
        End If
    End Sub
    Sub fncDelete()
        If Grd.Selected.Rows.Count > 0 Then
            For c As Integer = 0 To Grd.Selected.Rows.Count - 1
                ' One parameterized DELETE runs for each selected row. The grid is reloaded only
                ' once, after the loop, so the selection it reads stays intact while rows are
                ' deleted.
                Dim da As SqlDataAdapter = New SqlDataAdapter("DELETE FROM UZIVATELE_Skoleni WHERE ID = @ID", Core.NETCore.Database.Connection)
                da.SelectCommand.Parameters.AddWithValue("@ID", Grd.Selected.Rows(c).Cells("ID").Text)
                da.SelectCommand.ExecuteNonQuery()
                Core.NETCore.Database.Close(da)
            Next
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' Tool keys are the same as the method names they call. Keys that are not listed are ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "fncAdd"
                fncAdd()
            Case "fncEdit"
                fncEdit()
            Case "fncDelete"
                fncDelete()
        End Select
    End Sub

    ''' <summary>
    ''' Keeps Edit and Delete in step with every change in selection, not only with reloads.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub

End Class
End Namespace
