' Manages manufacturer records through two grids of manufacturers, each filled by Nacist. Two
' check boxes decide which grid's search text is passed on to reload the other grid. Replacing
' moves every CROSS_Oem row from the manufacturer selected in the second grid to the one selected
' in the first, then deletes the second one. Merging hands both selected IDs to frmSloucitVyrobce
' instead.
Imports Ixleza.Controls
Public Class Editor_Vyrobci

    Private Sub Editor_Vyrobci_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both grids are filled when the form opens, each called with the same arguments.
        AX_Cross_Vyrobci1.Nacist("", -1)
        AX_Cross_Vyrobci2.Nacist("", -1)
    End Sub

    Private Sub ChkRightNames_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkRightNames.CheckedChanged
        ' Checking one box clears the other, but unchecking leaves both clear, and then neither
        ' grid's search reaches the other.
        If ChkRightNames.Checked = True Then ChkSystemNames.Checked = False
    End Sub

    Private Sub ChkSystemNames_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSystemNames.CheckedChanged
        If ChkSystemNames.Checked = True Then ChkRightNames.Checked = False
    End Sub

    Private Sub AX_Cross_Vyrobci1_event_Find(ByVal Text As String) Handles AX_Cross_Vyrobci1.event_Find
        ' When ChkRightNames is checked, text searched in the first grid reloads the second grid
        ' with that same text.
        If ChkRightNames.Checked = True Then AX_Cross_Vyrobci2.Nacist(Text, -1)
    End Sub

    Private Sub AX_Cross_Vyrobci2_event_Find(ByVal Text As String) Handles AX_Cross_Vyrobci2.event_Find
        If ChkSystemNames.Checked = True Then AX_Cross_Vyrobci1.Nacist(Text, -1)
    End Sub

    Private Sub AX_Cross_Vyrobci1_event_NahraditClick() Handles AX_Cross_Vyrobci1.event_NahraditClick
        ' Any answer other than Yes stops the replace before the database is touched.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete nahradit výrobce ?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        Try
            ' The same ID in both grids is refused, because the update would change nothing and
            ' the delete would then remove the manufacturer that was meant to be kept.
            If AX_Cross_Vyrobci1.Grd.Selected.Rows(0).Cells.Item("ID").Value = AX_Cross_Vyrobci2.Grd.Selected.Rows(0).Cells.Item("ID").Value Then
                Ixleza.Controls.UI.MsgboxTranslated("Nelze sloučit stejné výrobce", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If
            Dim rs As New ADODB.Recordset
            ' The rows are repointed before the delete so that no CROSS_Oem row is left with the
            ' deleted ID. For example, with first ID 5 and second ID 9, rows with ID_Vyrobce=9
            ' become 5, and then manufacturer 9 is deleted.
            rs.Open("UPDATE CROSS_Oem SET " & _
                    "  ID_Vyrobce=" & CLng(AX_Cross_Vyrobci1.Grd.Selected.Rows(0).Cells.Item("ID").Value) & " " & _
                    "WHERE " & _
                    "                 ID_Vyrobce=" & CLng(AX_Cross_Vyrobci2.Grd.Selected.Rows(0).Cells.Item("ID").Value), _
                        Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
            rs.Open("DELETE CROSS_Vyrobci where ID=" & CLng(AX_Cross_Vyrobci2.Grd.Selected.Rows(0).Cells.Item("ID").Value), _
                        Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
            rs = Nothing
            ' Both grids reload with their current search text, so the user's filters stay in
            ' place.
            AX_Cross_Vyrobci1.Nacist(AX_Cross_Vyrobci1.TxtFind.Text, -1)
            AX_Cross_Vyrobci2.Nacist(AX_Cross_Vyrobci2.TxtFind.Text, -1)
        Catch ex As Exception
            ' Any exception, including one from reading Rows(0) of an empty selection, is shown
            ' through Err.Description.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' Does nothing unless each grid has a selected row.
        If AX_Cross_Vyrobci1.Grd.Selected.Rows.Count = 0 OrElse AX_Cross_Vyrobci2.Grd.Selected.Rows.Count = 0 Then Exit Sub
        If AX_Cross_Vyrobci1.Grd.Selected.Rows(0).Cells.Item("ID").Value = AX_Cross_Vyrobci2.Grd.Selected.Rows(0).Cells.Item("ID").Value Then
            Ixleza.Controls.UI.MsgboxTranslated("Nelze sloučit stejné výrobce", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        ' The first grid's ID is the first argument. Only an OK result reloads the second grid.
        Dim objFrm As New frmSloucitVyrobce(CInt(AX_Cross_Vyrobci1.Grd.Selected.Rows(0).Cells.Item("ID").Value), CInt(AX_Cross_Vyrobci2.Grd.Selected.Rows(0).Cells.Item("ID").Value))
        If objFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            AX_Cross_Vyrobci2.Nacist("", -1)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        objFrm.Dispose()
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Me.Close()
    End Sub

    Private Sub UltraButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton3.Click
        Dim objFrm As New frmSloucitKartyBezVyrobce
        ' An OK result reloads both grids, whereas the merge button reloads only the second grid.
        If objFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            AX_Cross_Vyrobci1.Nacist("", -1)
            AX_Cross_Vyrobci2.Nacist("", -1)
        End If
        objFrm.Dispose()
    End Sub
End Class
