' Shows one employee's payroll deductions in an Infragistics grid and lets the user add, view or
' edit, and deactivate them from a toolbar or by double-clicking a row. Init stores the IDs and
' permission flags, then calls Nacist. Nacist queries the deductions, binds them to the grid and
' refreshes the button states through Set_Tlacitka. fncAdd, fncEdit and fncDelete work through
' cls_Srazky and frm_Srazky_Edit, and each reloads through Nacist after a change. Until Init runs,
' _ID stays -1 and Nacist filters on that value.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel

Namespace Zamestnanci
Public Class AX_Srazky
    ''' <summary>
    ''' Holds the value passed to Init as IDUser. Nacist matches it against ID_Zamestnanec, and
    ''' fncAdd and the edit form also receive it.
    ''' </summary>
    Private _ID As Integer = -1
    ''' <summary>
    ''' Not read here except to pass on unchanged to CreateNewSrazka and frm_Srazky_Edit.
    ''' </summary>
    Private _IDPP As Integer
    ''' <summary>
    ''' Restricts the user only together with _IsAdmin being False. An admin is never restricted by
    ''' read-only mode in Init, Set_Tlacitka, fncAdd or fncEdit.
    ''' </summary>
    Private _RdOnly As Boolean
    Private _IsAdmin As Boolean

#Region "AXSubs"
    Public Sub Init(ByVal IDUser As Integer, ByVal IDPP As Integer, ByVal IsAdmin As Boolean, Optional ByVal RdOnly As Boolean = False)
        _ID = IDUser
        _IDPP = IDPP
        _IsAdmin = IsAdmin
        _RdOnly = RdOnly

        ' Add is disabled only for a read-only non-admin. For example, RdOnly=True with
        ' IsAdmin=True still enables it.
        If RdOnly And Not IsAdmin Then
            UltraToolbarsManager1.Tools("fncAdd").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("fncAdd").SharedProps.Enabled = True
        End If

        ' Loading also runs Set_Tlacitka, so Edit and Delete start in a state that matches the
        ' empty selection.
        Nacist()
    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' Clicking selects the whole row, which fills Grd.Selected.Rows, the collection that
            ' Set_Tlacitka, fncEdit and fncDelete read.
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect

            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = RowSizing.Free
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0

            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray

            e.Layout.Bands(0).ColHeadersVisible = True
            'LAYOUT
            e.Layout.Bands(0).Columns(0).Hidden = True
            ' Zamknuto and Aktivni are hidden, like the ID column above, but their cells are still
            ' read by InitializeRow, Set_Tlacitka, fncEdit and fncDelete.
            e.Layout.Bands(0).Columns("Zamknuto").Hidden = True
            e.Layout.Bands(0).Columns("Aktivni").Hidden = True


            ' LockedImage comes from the query as an empty string. It exists only to hold the lock
            ' icon that Grd_InitializeRow sets.
            e.Layout.Bands(0).Columns("LockedImage").Header.Caption = "Zpracováno"
            e.Layout.Bands(0).Columns("LockedImage").Width = 50

            e.Layout.Bands(0).Columns("Val_1").Header.Caption = "Druh"
            e.Layout.Bands(0).Columns("Val_1").Width = 70

            e.Layout.Bands(0).Columns("SrazkaKym").Header.Caption = "Kým"
            e.Layout.Bands(0).Columns("SrazkaKym").Width = 110

            e.Layout.Bands(0).Columns("CisloUctu").Header.Caption = "Číslo účtu"
            e.Layout.Bands(0).Columns("CisloUctu").Width = 80

            e.Layout.Bands(0).Columns("DatumOd").Header.Caption = "První srážka"
            e.Layout.Bands(0).Columns("DatumOd").Width = 80

            e.Layout.Bands(0).Columns("VyseCelkova").Header.Caption = "Celková částka"
            e.Layout.Bands(0).Columns("VyseCelkova").Width = 70
            e.Layout.Bands(0).Columns("VyseCelkova").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' Shows two decimals with no thousands separator. For example, 1500 is displayed as
            ' 1500.00.
            e.Layout.Bands(0).Columns("VyseCelkova").Format = "###0.00"

            e.Layout.Bands(0).Columns("PocetSrazek").Header.Caption = "Počet srážek"
            e.Layout.Bands(0).Columns("PocetSrazek").Width = 50

            e.Layout.Bands(0).Columns("DatumZavedeni").Header.Caption = "Datum zavedení"
            e.Layout.Bands(0).Columns("DatumZavedeni").Width = 50

            e.Layout.Bands(0).Columns("cAktivni").Header.Caption = "Aktivní"
            e.Layout.Bands(0).Columns("cAktivni").Width = 50

            e.Layout.Bands(0).Columns("tJmeno1").Header.Caption = "Zavedl"
            e.Layout.Bands(0).Columns("tJmeno1").Width = 50

            e.Layout.Bands(0).Columns("tJmeno2").Header.Caption = "Zrušil"
            e.Layout.Bands(0).Columns("tJmeno2").Width = 50

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = System.Drawing.Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = System.Drawing.Color.White
            'ColHeader 
            e.Layout.Bands(0).ColHeaderLines = 1
            ' These two settings go through Grd.DisplayLayout rather than e.Layout. They allow row
            ' filtering and sorting on several columns by clicking headers.
            Grd.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

        Catch
            ' Any error here, such as a column key missing from the query result, is shown as a
            ' message instead of propagating.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        ' Only Zamknuto = 1 (processed) gets the lock icon. Any other value leaves the cell blank.
        If e.Row.Cells("Zamknuto").Value = 1 Then 'zamckneno - zpracovano
            e.Row.Cells("LockedImage").Appearance.Image = ImgZamek.Image
            e.Row.Cells("LockedImage").Appearance.ImageHAlign = HAlign.Center
            e.Row.Cells("LockedImage").Appearance.ImageVAlign = VAlign.Middle
        End If
    End Sub

    ' Načtení dat
    Public Sub Nacist()
        Dim strSQL As String
        ' All joins are left outer, so a deduction without a creator, canceller or type still
        ' appears. In that case ISNULL turns the name into a single space. DatumOd is text made of
        ' the year, a dot and an unpadded month, so month 3 ends in ".3". Sorting that column is
        ' therefore textual. The initial order comes from PrvniSrazka_Value, descending.
        strSQL = "SELECT dbo.PERSONALISTIKA_SrazkyZeMzdy.ID," & _
            " '' as LockedImage," & _
            " dbo.PERSONALISTIKA_SrazkyZeMzdy.Aktivni," & _
            " CASE WHEN dbo.PERSONALISTIKA_SrazkyZeMzdy.Aktivni = 1 THEN 'Ano' ELSE 'Ne' END AS cAktivni," & _
            " dbo.PERSONALISTIKA_SrazkyZeMzdy.Zamknuto," & _
            " dbo.a_Ciselnik.Val_1," & _
            " dbo.PERSONALISTIKA_SrazkyZeMzdy.SrazkaKym," & _
            " dbo.PERSONALISTIKA_SrazkyZeMzdy.CisloUctu," & _
            " convert (varchar(4),dbo.PERSONALISTIKA_SrazkyZeMzdy.PrvniSrazka_Rok) + '.' + convert(varchar (2),dbo.PERSONALISTIKA_SrazkyZeMzdy.PrvniSrazka_Mesic) as DatumOd," & _
            " dbo.PERSONALISTIKA_SrazkyZeMzdy.VyseCelkova," & _
            " dbo.PERSONALISTIKA_SrazkyZeMzdy.PocetSrazek," & _
            " dbo.PERSONALISTIKA_SrazkyZeMzdy.DatumZavedeni," & _
            " ISNULL(UZIVATELE.Prijmeni, '') + N' ' + ISNULL(UZIVATELE.Jmeno, '') AS tJmeno1," & _
            " ISNULL(UZIVATELE_1.Prijmeni, '') + N' ' + ISNULL(UZIVATELE_1.Jmeno, '') AS tJmeno2" & _
                " FROM dbo.PERSONALISTIKA_SrazkyZeMzdy LEFT OUTER JOIN" & _
                " dbo.UZIVATELE UZIVATELE_1 ON dbo.PERSONALISTIKA_SrazkyZeMzdy.Zrusil = UZIVATELE_1.ID LEFT OUTER JOIN" & _
                " dbo.UZIVATELE ON dbo.PERSONALISTIKA_SrazkyZeMzdy.Zapsal = dbo.UZIVATELE.ID LEFT OUTER JOIN" & _
                " dbo.a_Ciselnik ON dbo.PERSONALISTIKA_SrazkyZeMzdy.ID_Srazka = dbo.a_Ciselnik.ID" & _
                " WHERE (ID_Zamestnanec = '" & CStr(_ID) & "')" & _
                " ORDER BY PrvniSrazka_Value DESC"

        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet

        da = New SqlClient.SqlDataAdapter(strSQL, Core.NETCore.Database.Connection)
        ds = New DataSet
        da.Fill(ds, "tbl")

        ' Marks the column read-only in the DataSet so the bound grid cannot change it.
        ds.Tables(0).Columns("DatumZavedeni").ReadOnly = True
        ' Suspends grid painting while the new data source is bound.
        Grd.BeginUpdate()
        Grd.SetDataBinding(ds, "tbl")
        Grd.EndUpdate()
        Core.NETCore.Database.Close(da)

        ' Rebinding changes the selection, so the button states must be recomputed here.
        Set_Tlacitka()
    End Sub

    'Povoleni tlacitek
    Private Sub Set_Tlacitka()
        ' Button states depend only on how many rows are selected.
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = True
                ' Delete stays enabled only for an unlocked, still active row and an unrestricted
                ' user. Or does not short-circuit, so every condition is evaluated.
                If Grd.Selected.Rows(0).Cells("Zamknuto").Value = 1 Or Grd.Selected.Rows(0).Cells("Aktivni").Value = 0 Or (_RdOnly And Not _IsAdmin) Then
                    UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
                Else
                    UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True
                End If
            ' With several rows selected, both Edit and Delete end up disabled whatever _RdOnly
            ' is.
            Case Else
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                If _RdOnly Then
                    UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
                Else
                    UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False
                End If
        End Select

    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim g As UltraGrid = DirectCast(sender, UltraGrid)
        ' Starts from the element under the pointer and walks up to its row. A double-click on a
        ' header or an empty area then finds no row and does nothing.
        Dim currCtrl As UIElement = g.DisplayLayout.UIElement.LastElementEntered
        Dim rowClicked As RowUIElement

        If TypeOf currCtrl Is RowUIElement Then
            rowClicked = CType(currCtrl, RowUIElement)
        Else
            rowClicked = DirectCast(currCtrl.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If rowClicked Is Nothing Then
                Exit Sub
            End If
        End If

        ' Any error from fncEdit is shown to the user here.
        Try
            ' Edit runs only when exactly one row is selected.
            If Grd.Selected.Rows.Count = 1 Then
                fncEdit()
            End If
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
#End Region

#Region "Nove"
    Public Sub fncAdd()
        ' The condition is equivalent to Not _RdOnly Or _IsAdmin.
        If (_RdOnly And _IsAdmin) Or Not _RdOnly Then
            ' poznačení nového
            Dim ID As Integer = cls_Srazky.CreateNewSrazka(_ID, _IDPP)

            ' The record is created before the dialog opens, so the form always edits an existing
            ' ID.
            Dim F As New frm_Srazky_Edit(enumFormCreateStyle.NewRecord, _ID, ID, _IDPP, _IsAdmin)
            ' On OK, the grid reloads and reselects the new row. On cancel, the record made by
            ' CreateNewSrazka is deleted, so an abandoned add leaves nothing behind.
            If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()
                ' Reselects the saved record after reload. The loop exits on the first match.
                For j As Long = 0 To Grd.Rows.Count - 1
                    ' Compares the cell text with the Integer ID through implicit conversion.
                    If Grd.Rows(j).Cells("ID").Text = ID Then
                        Grd.Rows(j).Activated = True
                        Grd.Rows(j).Selected = True
                        Exit For
                    End If
                Next
            Else
                ' odznačení nového 
                Core.NETCore.Database.DeleteRecord("PERSONALISTIKA_SrazkyZeMzdy", ID, False, "")
            End If

            ' The dialog is disposed whichever way it was closed.
            F.Dispose()
            F = Nothing
        End If
    End Sub
#End Region

#Region "Editovat"
    Public Sub fncEdit()
        ' The double negative means the same as checking for exactly one selected row.
        If Not (Grd.Selected.Rows.Count <> 1) Then
            Dim ID As Integer = Grd.Selected.Rows(0).Cells("ID").Value

            Dim F As frm_Srazky_Edit
            ' And binds tighter than Or, so the test reads as Zamknuto = 1 Or (_RdOnly And Not
            ' _IsAdmin). Locked rows therefore open view-only even for admins.
            If Grd.Selected.Rows(0).Cells("Zamknuto").Value = 1 Or _RdOnly And Not _IsAdmin Then
                F = New frm_Srazky_Edit(enumFormCreateStyle.ShowRecord, _ID, ID, _IDPP, _IsAdmin)
            Else
                F = New frm_Srazky_Edit(enumFormCreateStyle.OpenRecord, _ID, ID, _IDPP, _IsAdmin)
            End If

            ' Reloads only on OK, because Cancel is taken to leave the data unchanged.
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
                For j As Long = 0 To Grd.Rows.Count - 1
                    If Grd.Rows(j).Cells("ID").Text = ID Then
                        Grd.Rows(j).Activated = True
                        Grd.Rows(j).Selected = True
                        Exit For
                    End If
                Next
            End If

            F.Dispose()
            F = Nothing
        End If
    End Sub
#End Region

#Region "Smazat"
    Public Sub fncDelete()
        If Grd.Selected.Rows.Count <= 0 Then
            Exit Sub
        End If

        ' Deleting only deactivates. Update_Zrusil records who cancelled, then Update_Aktivni sets
        ' the row inactive. Locked rows are skipped without a message.
        Dim tCount As Integer = Grd.Selected.Rows.Count - 1
        For idx As Integer = 0 To tCount
            ' deaktivace
            If Grd.Selected.Rows(idx).Cells("Zamknuto").Value = 0 Then
                cls_Srazky.Update_Zrusil(Grd.Selected.Rows(idx).Cells("ID").Value)
                cls_Srazky.Update_Aktivni(Grd.Selected.Rows(idx).Cells("ID").Value, False)
            End If
        Next

        ' After the reload, deactivated rows show Ne in the Aktivni column, and Set_Tlacitka
        ' disables Delete for them.
        Nacist()
    End Sub
#End Region

#Region "Toolbar"
    ''' <summary>
    ''' Tool keys must match these strings exactly. Any other key is ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim vToolKey As String = e.Tool.Key
        Select Case vToolKey
            Case "fncAdd" : fncAdd()
            Case "fncEdit" : fncEdit()
            Case "fncDelete" : fncDelete()
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Re-evaluates Edit and Delete whenever the selection changes.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        ' povoleni tlacitek
        Set_Tlacitka()
    End Sub

End Class
End Namespace
