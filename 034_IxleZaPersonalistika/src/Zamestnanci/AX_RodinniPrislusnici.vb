' A user control that lists the family-member records of one user from UZIVATELE_Seznamy in an
' Infragistics grid and lets them be added, edited and deleted. Init stores the user id and
' read-only flag, then calls Nacist, which queries, binds the grid and refreshes the toolbar
' buttons. Toolbar clicks and double-clicks route to fncAdd, fncEdit or fncDelete; these open
' frm_RodinniPrislusnici_Edit or run deletes, then reload through Nacist and reselect the affected
' row. Init must run before the grid shows this user's data.
Imports Core.Login
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Ixleza

Namespace Zamestnanci
Public Class AX_RodinniPrislusnici

    ''' <summary>
    ''' Stays -1 until Init, so a load before Init queries rows for user id -1.
    ''' </summary>
    Private _ID As Int32 = -1
    Dim _rdonly As Boolean

    Public Sub Init(ByVal IDUser As Int64, Optional ByVal RDOnly As Boolean = False)
        _rdonly = RDOnly
        _ID = IDUser
        ' Tools are hidden by position, not by key, so reordering the toolbar changes which
        ' buttons a read-only view hides.
        If _rdonly = True Then
            UltraToolbarsManager1.Tools.Item(0).SharedProps.Visible = False
            UltraToolbarsManager1.Tools.Item(2).SharedProps.Visible = False
        End If
        Nacist()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            With e.Layout
                .Override.CellClickAction = CellClickAction.EditAndSelectText
                .Override.DefaultRowHeight = 4
                .Override.RowSizing = RowSizing.Free
                .Grid.Height = 0

                'hide cell borders
                .Override.CellSpacing = 0
                .Override.CellPadding = 0
                .Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
                .Bands(0).Override.RowAppearance.BorderColor = Color.LightGray

                '================================
                '//Primární grid bandy
                '================================
                .Bands(0).ColHeadersVisible = True
                ' Column 0 is the ID from the SELECT; it is only hidden, because fncEdit,
                ' fncDelete and the reselect loops read it through Cells("ID").
                .Bands(0).Columns(0).Hidden = True
                .Bands(0).Columns("Person").Header.Caption = "Osoba"
                .Bands(0).Columns("Person").Width = 70
                .Bands(0).Columns("PersonName").Header.Caption = "Jméno"
                .Bands(0).Columns("PersonName").Width = 110
                .Bands(0).Columns("DateBorn").Header.Caption = "Datum narození"
                .Bands(0).Columns("DateBorn").Width = 80
                .Bands(0).Columns("Inval").Header.Caption = "Invalidní"
                .Bands(0).Columns("Inval").Width = 30
                .Bands(0).Columns("Whereabouts").Header.Caption = "Bydliště"
                .Bands(0).Columns("Whereabouts").Width = 120
                .Bands(0).Columns("Occupation").Header.Caption = "Zaměstnání"
                .Bands(0).Columns("Occupation").Width = 120


                'Sloupce
                .Bands(0).Columns("Person").Format = ""
                .Bands(0).Columns("Person").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Default

                'nastaveni barev ve filtrech
                .Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
                .Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

                '----------------------------------
                'filtry ve sloupcich
                '----------------------------------
                .Bands(0).ColHeaderLines = 1
                Grd.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
                Grd.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti

            End With
        Catch
            ' Any layout error, such as a missing column key, is shown in a translated message box
            ' instead of being raised.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the whole list from the database and rebinds it; the aliases in the SELECT are the
    ''' column keys Grd_InitializeLayout relies on, so renaming one breaks the layout. Val3 is
    ''' stored as text, and only the value 'True' shows as Ano; anything else, including NULL, shows
    ''' as Ne. Rows come back in SortIndex order.
    ''' </summary>
    Sub Nacist()

        'Nacteni dat
        Dim da As New SqlClient.SqlDataAdapter("" & _
                                               "SELECT UZIVATELE_Seznamy.ID, Val_1 AS Person, Val1 AS PersonName, Val2 AS DateBorn, " & _
                                               "CASE WHEN Val3 LIKE 'True' THEN 'Ano' ELSE 'Ne' END AS Inval, Val4 AS Whereabouts, Val5 Occupation FROM UZIVATELE_Seznamy " & _
                                               "LEFT JOIN a_Ciselnik ON UZIVATELE_Seznamy.Val6 = a_Ciselnik.ID " & _
                                               "WHERE (ID_Uzivatel = '" & _ID & "') AND (ID_Seznam = '11') " & _
                                               "ORDER BY SortIndex", Database.Connection)

        Dim ds As New DataSet
        da.Fill(ds, "tbl")

        'Nastaveni gridu
        Grd.BeginUpdate()
        ' Binding inside BeginUpdate/EndUpdate repaints the grid once after the new data is in
        ' place.
        Grd.SetDataBinding(ds, "tbl")
        Grd.EndUpdate()

        Database.Close(da)
        ' A fresh binding starts with nothing selected, so the buttons are recomputed here rather
        ' than left in their old state.
        Set_Tlacitka()
    End Sub


    Private Sub Set_Tlacitka()
        ' Edit needs exactly one row, while Delete works on any number of rows. With 3 rows
        ' selected, Edit is disabled and Delete stays enabled.
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
            Case Else
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
        End Select
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            If Grd.Selected.Rows.Count = 1 Then
                fncEdit()
            End If
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Sub fncAdd()
        Dim IDNEW As Integer
        ' The new ID is reserved before the dialog opens so the dialog (mode 0) can store its
        ' record under it.
        IDNEW = Database.NewID("UZIVATELE_Seznamy")

        Dim Frm As New frm_RodinniPrislusnici_Edit(0, _ID, IDNEW)
        Dim ID As Int64
        If Frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Call Nacist()
            For ID = 0 To Grd.Rows.Count - 1
                ' After the reload, the grid is scanned for the reserved ID so that the new record
                ' ends up active and selected.
                If Grd.Rows(ID).Cells("ID").Text = IDNEW Then
                    Me.Grd.Rows(ID).Activated = True
                    Me.Grd.Rows(ID).Selected = True
                    Exit For
                End If
            Next
        Else
            ' On cancel, any row stored under the reserved ID is removed, so an abandoned add
            ' leaves nothing behind.
            Dim da As New SqlClient.SqlDataAdapter("DELETE FROM UZIVATELE_Seznamy WHERE ID = " & IDNEW, Database.Connection)
            da.SelectCommand.ExecuteNonQuery()
            Database.Close(da)
        End If
        Frm.Dispose()
        Frm = Nothing
    End Sub

    Sub fncEdit()
        If Grd.Selected.Rows.Count = 1 Then
            Dim ID As Int64
            ' The hidden ID cell text is converted to Int64 and passed to the dialog in mode 1
            ' together with the owning user id.
            ID = Grd.Selected.Rows(0).Cells("ID").Text
            Dim Frm As New frm_RodinniPrislusnici_Edit(1, _ID, ID)

            If Frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Call Nacist()
                ' Reloading clears the selection, so the edited row is found again by its ID and
                ' reselected.
                For i As Int64 = 0 To Grd.Rows.Count - 1
                    If Grd.Rows(i).Cells("ID").Text = ID Then
                        Me.Grd.Rows(i).Activated = True
                        Me.Grd.Rows(i).Selected = True
                        Exit For
                    End If
                Next
            End If
            Frm.Dispose()
            Frm = Nothing
        End If
    End Sub

    Sub fncDelete()
        If Grd.Selected.Rows.Count > 0 Then
            Dim i As Integer
            ' One DELETE runs per selected row. The grid is reloaded only after the loop, so the
            ' selected-row indexes stay valid while it runs.
            For i = 0 To Grd.Selected.Rows.Count - 1
                Dim dx As New SqlClient.SqlDataAdapter("DELETE FROM UZIVATELE_Seznamy WHERE ID = @ID", Database.Connection)
                dx.SelectCommand.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Text)
                dx.SelectCommand.ExecuteNonQuery()
                Database.Close(dx)
            Next
            Call Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Tool keys must match these strings exactly; a key not listed here does nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "fncAdd" : fncAdd()
            Case "fncEdit" : fncEdit()
            Case "fncDelete" : fncDelete()
        End Select
    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub


End Class
End Namespace
