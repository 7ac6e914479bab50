' Edits one row of SKLAD_CIS_Vlastnosti, whose ID must already be in the form's Tag. Nacist copies
' the row's name, unit and assortment into the text box and combos. Ulozit writes those control
' values back to the same row. OK saves and closes with DialogResult.OK. Cancel closes without
' saving, and in AddNewMode it also deletes the row with that ID.
Imports Core.CoreOld
Imports Core.NETCore
Imports Core
Imports Ixleza.Controls
Imports ADODB
Imports System.Windows.Forms
Public Class Add_Vlastnosti
    Inherits IForm
    ''' <summary>
    ''' When True, cancelling deletes the record whose ID is in Tag.
    ''' </summary>
    Public AddNewMode As Boolean = False

    Public Sub Nacist()
        Dim tmpRs As ADODB.Recordset
        tmpRs = New ADODB.Recordset
        ' Val(Tag) yields 0 for an empty or non-numeric Tag, so the query then looks for ID=0.
        tmpRs.Open("SELECT * from SKLAD_CIS_Vlastnosti where ID=" & Val(Tag), CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
        ' If no row matches, the controls keep their current contents.
        If Not (tmpRs.EOF) Then
            TxtNazev.Text = Trim(tmpRs.Fields("Nazev").Value & "")

            ' Appending "" turns a Null field into an empty string, so Val gives 0 instead of
            ' failing.
            Core.NETCore.Ciselniky.Ciselnik.FillList(20, CboMernaJednotka, 1, CInt(Val(tmpRs.Fields("ID_MernaJadnotka").Value & "")), True, "<---<není>--->", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))

            ' A Null assortment gives 0, which NacistProdSkupiny treats as "no match" and selects
            ' the first item.
            NacistProdSkupiny(CInt(Val(tmpRs.Fields("ID_Sortiment").Value & "")))

        End If
        tmpRs.Close()
        tmpRs = Nothing
    End Sub
    Public Sub Ulozit()
        Dim tmpRs As ADODB.Recordset
        tmpRs = New ADODB.Recordset
        tmpRs.Open("SELECT * from SKLAD_CIS_Vlastnosti where ID=" & Val(Tag), CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not (tmpRs.EOF) Then
            tmpRs.Fields("Nazev").Value = Trim(TxtNazev.Text)
            tmpRs.Fields("ID_MernaJadnotka").Value = CboMernaJednotka.SelectedItem.DataValue


            ' Any exception here, such as when no assortment item is selected, leaves the stored
            ' assortment unchanged and the rest of the save goes on.
            Try
                tmpRs.Fields("ID_Sortiment").Value = CboSortiment.SelectedItem.DataValue
            Catch ex As Exception

            End Try

            ' Writes name, unit and possibly assortment to the database in one update.
            tmpRs.Update()

        End If
        tmpRs.Close()
        tmpRs = Nothing
    End Sub

    Private Sub NacistProdSkupiny(ByVal SelectedItem As Integer)
        ' Naplnění comba produktových skupin
        Dim I As Integer
        Dim pRs As ADODB.Recordset
        pRs = New ADODB.Recordset
        pRs.Open("SELECT * from SKLAD_CIS_Sortimenty order by Nazev", CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' Each assortment is added in name order, with its ID as the item's data value.
        Do Until pRs.EOF
            CboSortiment.Items.Add(pRs.Fields("ID").Value, Trim(pRs.Fields("Nazev").Value & ""))
            pRs.MoveNext()
        Loop
        pRs.Close()
        pRs = Nothing

        ' Selects the item whose ID matches. For example, with IDs 4, 7, 9 and SelectedItem 7,
        ' index 1 is chosen.
        For I = 0 To CboSortiment.Items.Count - 1
            If CboSortiment.Items(I).DataValue = SelectedItem Then
                CboSortiment.SelectedIndex = I
                Exit Sub
            End If
        Next I
        ' Reached only when no ID matched.
        CboSortiment.SelectedIndex = 0
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Saves before reporting OK, so the caller sees the stored values.
        Ulozit()
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        If AddNewMode Then
            NETCore.Database.DeleteRecord("SKLAD_CIS_Vlastnosti", CInt(Val(Tag)), False, "")
        End If
        Close()
    End Sub

    Private Sub BtnCis_MJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCis_MJ.Click
        Dim tmpRsp As CoreOld.structure_CntrResponse
        ' Passes the current unit ID and this form. A returned cn_ID of -1 leaves the combo as it
        ' is. Otherwise the combo is refilled with the returned ID selected.
        tmpRsp = Core.Ciselniky.Ciselnik.GetCiselnik(20, CInt(Val(CboMernaJednotka.SelectedItem.DataValue)), Me, "")
        If tmpRsp.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(20, CboMernaJednotka, 1, tmpRsp.cn_ID, True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
        End If
    End Sub

End Class
