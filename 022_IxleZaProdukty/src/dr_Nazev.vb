' A dialog that assigns one name ID to every product ID handed to Nacist, and optionally also
' writes a second name. Nacist must run first to supply the IDs and set the controls. OK saves
' through Ulozit and then closes; Storno closes without saving.
Imports Core.CoreOld
Imports Core.CoreOld.liblds
Imports Infragistics.Win

Public Class dr_Nazev
    Inherits Ixleza.Controls.IForm
    Dim Items As New List(Of Integer)
    Public Sub Nacist(ByVal cItems As List(Of Integer))
        ' The caller's list is kept by reference, not copied.
        Items = cItems
        Set_Tlacitka()
    End Sub
    Private Sub Ulozit()
        Dim rs As ADODB.Recordset
        Dim Item As Integer
        Try
            rs = New ADODB.Recordset
            For Each Item In Items
                If Not ChkDruhyNazev.Checked Then
                    ' Val turns the first cell of the first selected grid row into the name ID;
                    ' non-numeric text becomes 0.
                    rs.Open("UPDATE SKLAD_Produkty SET ID_Nazev = " & Val(AX_DF_Nazvy1.Grd.Selected.Rows(0).Cells(0).Text) & " WHERE ID=" & Item, Core.CurrentConnection.mdCurrent.ADO, 2, 3)
                Else
                    ' Doubling single quotes keeps the typed second name inside its SQL string
                    ' literal.
                    rs.Open("UPDATE SKLAD_Produkty SET ID_Nazev = " & Val(AX_DF_Nazvy1.Grd.Selected.Rows(0).Cells(0).Text) & ", Nazev_2='" & Trim(TxtDruhyNazev.Text).Replace("'", "''") & "' WHERE ID=" & Item, Core.CurrentConnection.mdCurrent.ADO, 2, 3)
                End If
            Next
            rs = Nothing
        Catch ex As Exception
            ' An error stops the loop, and rows already updated stay changed.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        ' The dialog closes even when saving failed.
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub
    Private Sub Set_Tlacitka()
        BtnOK.Enabled = True

        ' The text box is editable only while the checkbox is checked, which is the only case in
        ' which Ulozit writes Nazev_2.
        If ChkDruhyNazev.Checked Then
            TxtDruhyNazev.Enabled = True
        Else
            TxtDruhyNazev.Enabled = False

        End If
    End Sub
    Private Sub ChkVlastni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    Private Sub ChkOem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub
    Private Sub ChkDruhyNazev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDruhyNazev.CheckedChanged
        Set_Tlacitka()
    End Sub

End Class
