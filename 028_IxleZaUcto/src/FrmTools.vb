Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Public Class FrmTools

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dx As New ADODB.Recordset
        Dim Cur As New ADODB.Recordset
        ' Selects the item IDs of documents with ID_TypDokladu 2 dated within the chosen range,
        ' from the start of the first day to 23:59:59 of the last. A keyset cursor supplies the
        ' RecordCount and AbsolutePosition used for progress.
        dx.Open("SELECT DOKLADY_Polozky.ID FROM DOKLADY_Polozky JOIN DOKLADY ON DOKLADY_Polozky.ID_Doklad=DOKLADY.ID WHERE Datum>='" & Format(DT_Od.Value, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DT_Do.Value, "dd.MM.yyyy") & " 23:59:59' AND ID_TypDokladu=2  ", CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

        Try
        While dx.EOF = False

            NETCore.UserInterface.MainForm.GetNew.RaiseProgress(dx.RecordCount, dx.AbsolutePosition, "Generování deníku DPH")
            ' Runs the procedure once per item. Appending "" before Val turns a null ID into 0.
            Cur.Open("EXEC sp_UCTO_DPH_Polozka " & Val(dx.Fields("ID").Value & ""), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Closes Cur only if the procedure opened it, so the same Recordset can be reopened
            ' for the next item.
            If (Cur.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then Cur.Close()
            dx.MoveNext()
        End While
        Finally
            ' Runs even when a procedure call throws. The state check skips closing Cur if it
            ' never opened.
            If (Cur.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then Cur.Close()
            dx.Close()
        End Try
        dx = Nothing
        NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

End Class
