' A confirmation dialog that deletes records from up to three categories held in a
' Selected_Numbers selection. Nacist must be called before the dialog is shown: it stores the
' selection, disables each option whose category is empty, and sets the OK button's state. Each
' option's CheckedChanged handler reruns Set_Tlacitka, so OK stays enabled only while some option
' is checked. OK runs Delete for every checked category and then closes the dialog, while Storno
' closes it without deleting anything.
Imports Ixleza.Controls

Public Class dr_Delete

    Private Items As New Selected_Numbers
    ''' <summary>
    ''' Items(type) is read as the number of selected IDs in that category, and a count of zero
    ''' disables that category's option.
    ''' </summary>
    Public Sub Nacist(cItems As Selected_Numbers)
        Items = cItems

        If Items(Selected_Numbers.sn_TypCisla.sn_Vlastni) = 0 Then
            Opt_Vlastni.Enabled = False
        End If
        If Items(Selected_Numbers.sn_TypCisla.sn_Vyrobce) = 0 Then
            Opt_Oem.Enabled = False
        End If
        If Items(Selected_Numbers.sn_TypCisla.sn_Spojeni) = 0 Then
            Opt_Spojeni.Enabled = False
        End If
        Set_Tlacitka()

    End Sub

    Private Sub Delete()
        Dim rs As New ADODB.Recordset

        ' Product and Oem deletions also remove the CROSS_Connection rows that reference the
        ' deleted ID. The one recordset is reused for every statement.
        If Opt_Vlastni.Checked Then
            ' Indices run from 0 to count minus 1, so a count of 3 deletes the IDs at indices 0, 1
            ' and 2.
            For i As Integer = 0 To Items(Selected_Numbers.sn_TypCisla.sn_Vlastni) - 1
                Core.NETCore.Database.DeleteRecord("SKLAD_Produkty", Items(Selected_Numbers.sn_TypCisla.sn_Vlastni, i))
                rs.Open("DELETE CROSS_Connection where ID_Produkt = " & Items(Selected_Numbers.sn_TypCisla.sn_Vlastni, i), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Next
        End If
        If Opt_Oem.Checked Then
            For i As Integer = 0 To Items(Selected_Numbers.sn_TypCisla.sn_Vyrobce) - 1
                Core.NETCore.Database.DeleteRecord("CROSS_Oem", Items(Selected_Numbers.sn_TypCisla.sn_Vyrobce, i))
                rs.Open("DELETE CROSS_Connection where ID_Oem = " & Items(Selected_Numbers.sn_TypCisla.sn_Vyrobce, i), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Next
        End If
        ' Connection entries are deleted by their own ID, and no other table is touched.
        If Opt_Spojeni.Checked Then
            For i As Integer = 0 To Items(Selected_Numbers.sn_TypCisla.sn_Spojeni) - 1
                Core.NETCore.Database.DeleteRecord("CROSS_Connection", Items(Selected_Numbers.sn_TypCisla.sn_Spojeni, i))
            Next
        End If

        rs = Nothing
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.Delete()
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Called from Nacist and from every option change, so the OK button's state always follows the
    ''' current checks.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If (Opt_Oem.Checked = True) Or (Opt_Spojeni.Checked = True) Or (Opt_Vlastni.Checked = True) Then
            BtnOK.Enabled = True
        Else
            BtnOK.Enabled = False
        End If
    End Sub
    Private Sub Opt_Vlastni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Vlastni.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Oem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Oem.CheckedChanged
        Set_Tlacitka()
    End Sub
    Private Sub Opt_Spojeni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Spojeni.CheckedChanged
        Set_Tlacitka()
    End Sub
End Class
