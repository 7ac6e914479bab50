' Shows the records of MZDY_Navrhy in a two-level grid, with years at the top and each record
' under its year, and lets the user add, lock, delete or reload them from a toolbar. Nacist fills
' one DataSet with two queries and links them by Rok, and every add, lock or delete calls Nacist
' again so the grid matches the database. Selection, key and mouse events call SetTlacitka, which
' enables Delete and Uzamknout only when exactly one record row is selected. Selecting a row also
' raises OnSelect with that record's ID, or -1 otherwise.
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Public Class ctlNavrhy
    Public Sub Nacist()
        Dim da2 As SqlDataAdapter = Nothing
        Dim da1 As SqlDataAdapter = Nothing
        Try

            ' Parent band query: one row per distinct Rok, newest year first, with a label made of
            ' fixed text plus the year converted to nvarchar(4).
            Dim sRokSQL As String = "SELECT       Rok,                'Návrhy za rok : ' + convert(nvarchar(4),Rok) as RokLabel" _
                           & " FROM           (SELECT      ID,                Datum,                Rok,                Mesic                " & _
                            "FROM           MZDY_Navrhy                ) DTBL GROUP BY Rok Order BY Rok Desc "
            ' Child band query: every record with its creator's name. The LEFT JOIN keeps records
            ' whose user has no match, leaving Vytvoril empty. Zamek holds text when Uzamceno is 1
            ' and an empty string otherwise. Rows are ordered by Rok, then Mesic.
            Dim sSQL As String = "SELECT     MZDY_Navrhy.ID,                MZDY_Navrhy.Uzamceno,                MZDY_Navrhy.Datum," & _
                           "                MZDY_Navrhy.Rok,                MZDY_Navrhy.Mesic,                v_UZIVATELE_Jmeno.Uzivatel as Vytvoril,                CASE WHEN MZDY_Navrhy.Uzamceno=1 THEN 'Uzamčeno' ELSE '' END as Zamek" & _
                           " FROM           MZDY_Navrhy                LEFT JOIN                v_UZIVATELE_Jmeno ON MZDY_Navrhy.ID_Uzivatel=v_UZIVATELE_Jmeno.ID" & _
                           " ORDER BY       Rok , Mesic "


            Dim ds As New DataSet
            da1 = New SqlDataAdapter(sRokSQL, NETCore.Database.Connection)
            da2 = New SqlDataAdapter(sSQL, NETCore.Database.Connection)
            ds.Clear()
            da1.Fill(ds, "TblRok")
            da2.Fill(ds, "TblMesic")

            ' This relation on Rok is what nests the records under their year. Both tables read
            ' years from the same source table, so each child Rok has a parent row.
            ds.Relations.Add(ds.Tables("TblRok").Columns("Rok"), ds.Tables("TblMesic").Columns("Rok"))
            ds.Tables("TblMesic").Columns("Datum").ReadOnly = True
            ' Binding to TblRok makes band 0 the years and band 1 the records. The band indexes
            ' checked in the layout, row, selection and button handlers depend on this.
            grd.SetDataBinding(ds, "TblRok")
            ' Opens every year so all records are visible after each reload.
            grd.Rows.ExpandAll(True)
            Set_Tlacitka()
        Catch ex As Exception
            ' Errors go to the shared handler instead of propagating. Both adapters start as
            ' Nothing so the Finally block can close whichever ones were created.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(da1)
            NETCore.Database.Close(da2)
        End Try
    End Sub
    Private Sub Set_Tlacitka()

    End Sub
    ''' <summary>
    ''' Carries the ID of the single selected record. It carries -1 when nothing is selected, when
    ''' several rows are selected, or when a year row is selected.
    ''' </summary>
    Public Event OnSelect(ByVal ID As Integer)
    Private Sub grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grd.AfterSelectChange
        SetTlacitka()
        If grd.Selected.Rows.Count = 1 Then
            If grd.Selected.Rows(0).Band.Index = 1 Then
                RaiseEvent OnSelect(CInt(grd.Selected.Rows(0).Cells("ID").Value))
            Else
                RaiseEvent OnSelect(-1)
            End If
        Else
            RaiseEvent OnSelect(-1)
        End If
    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        e.Layout.ViewStyleBand = ViewStyleBand.Vertical

        ' Band 0 hides Rok and shows only the label. Band 1 hides ID and Uzamceno, the first two
        ' columns in the select order of sSQL.
        e.Layout.Bands(0).ColHeadersVisible = False
        e.Layout.Bands(1).ColHeadersVisible = True
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(1).Columns(0).Hidden = True
        e.Layout.Bands(1).Columns(1).Hidden = True
    End Sub

    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        Select Case e.Row.Band.Index
            Case 1
                ' Appending "" before Val turns DBNull into an empty string and so into 0, meaning
                ' a null flag counts as unlocked. Locked records get a lock image in their Datum
                ' cell.
                If Val(e.Row.Cells("Uzamceno").Value & "") = 1 Then
                    e.Row.Cells("Datum").Appearance.Image = My.Resources.Resources.Ucto_Lock
                End If
        End Select
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' These keys must match the keys defined on the toolbar manager exactly, including the
        ' spelling "Seting".
        Select Case e.Tool.Key
            Case "Add"
                Dim frm As New frmNavrhMezd_Pruvodce
                If frm.ShowDialog() = DialogResult.OK Then
                    Nacist()
                End If
            Case "Delete"
                Delete()
            Case "Seting"
                Setting.UI.ShowSetting(Core.Setting.Enums.SectionList.MZDY_NAVRHY, False)
            Case "Aktualizovat"
                Nacist()
            Case "Uzamknout"
                Uzamknout()
        End Select
    End Sub
    ''' <summary>
    ''' Marks the record locked and stamps it with the server time and the current user's ID. It
    ''' takes the ID from grd.SelectedID, while Delete reads the selected row's ID cell.
    ''' </summary>
    Private Sub Uzamknout()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection
        Try
            cmd.CommandText = "UPDATE		MZDY_Navrhy " & _
                "SET		Uzamceno=1, 			UzamcenoDatum=GetDate(), 			UzamcenoIDUzivatel=@IDUzivatel" & _
                " WHERE		ID=@ID"
            cmd.Parameters.AddWithValue("@IDUzivatel", Core.CurrentConnection.mdCurrent.User.ID)
            cmd.Parameters.AddWithValue("@ID", grd.SelectedID)
            cmd.ExecuteNonQuery()
            Nacist()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same single-row, band-1 test as grd_AfterSelectChange. Any other selection disables
    ''' both buttons.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If grd.Selected.Rows.Count = 1 Then
                If grd.Selected.Rows(0).Band.Index = 1 Then
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Uzamknout").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Uzamknout").SharedProps.Enabled = False
                End If
            Else
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Uzamknout").SharedProps.Enabled = False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub Delete()
        ' Reads row 0 of the selection, so it relies on exactly one row being selected, which is
        ' the only case where SetTlacitka enables Delete. A locked record is refused before any
        ' SQL runs.
        If Val(grd.Selected.Rows(0).Cells("Uzamceno").Value & "") = 1 Then
            MsgboxTranslated("Záznam je uzamčen a nelze ho odstranit.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.Parameters.AddWithValue("@ID", grd.Selected.Rows(0).Cells("ID").Value)
            ' Deletes go from the bottom up: item details first, then items, then the record
            ' itself, so no remaining row points at a removed parent. All three statements reuse
            ' the same @ID parameter.
            cmd.CommandText = "DELETE MZDY_Navrhy_Polozky_Detaily FROM MZDY_Navrhy_Polozky_Detaily JOIN MZDY_Navrhy_Polozky ON MZDY_Navrhy_Polozky_Detaily.ID_Polozka=MZDY_Navrhy_Polozky.ID WHERE MZDY_Navrhy_Polozky.ID_Navrh=@ID"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "DELETE MZDY_Navrhy_Polozky WHERE ID_Navrh=@ID"
            cmd.ExecuteNonQuery()


            cmd.CommandText = "DELETE MZDY_Navrhy WHERE ID=@ID"
            cmd.ExecuteNonQuery()
            Nacist()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' The button state is also recomputed on every key and mouse press and release on the grid,
    ''' not only when the selection changes.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        SetTlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyUp
        SetTlacitka()
    End Sub

    Private Sub grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd.MouseDown
        SetTlacitka()
    End Sub

    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd.MouseUp
        SetTlacitka()
    End Sub
End Class
