''' <summary>
''' A dialog edits one row of CROSS_Vyrobci, identified by the number held in the form's Tag. Nacist
''' copies the row's name and TecDoc brand ID into the text boxes, then fills the type combo and
''' selects the stored type. OK writes the fields back through Ulozit and closes with DialogResult
''' OK. In add mode, OK first rejects a name already in the table, and the closing handler deletes
''' the row on any close other than OK.
''' </summary>
Public Class Add_Vyrobce
    ''' <summary>
    ''' The caller sets this. When True, it turns on the duplicate-name check and the
    ''' delete-on-cancel behaviour.
    ''' </summary>
    Public AddNewMode As Boolean = False
    ''' <summary>
    ''' Stops the delete from running twice if FormClosing fires more than once.
    ''' </summary>
    Private BlankRowDeleted As Boolean = False

    Sub Nacist()
        Dim Rs As New ADODB.Recordset
        ' Val reads the leading number of Tag, so both the load and the save address the row by
        ' that ID.
        Rs.Open("SELECT * from CROSS_Vyrobci where ID=" & Val(Me.Tag), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If Not Rs.EOF Then
            TxtNazev.Text = Trim(Rs.Fields("Nazev").Value & "")
            txtTecDocID.Text = Val(Rs.Fields("TecDocBrandID").Value & "")
            ' The combo is filled only when the row is found. Ulozit later reads its selected
            ' item.
            NacistVyrobce(Val(Rs.Fields("ID_Typ").Value & ""))
        End If
        Rs.Close()
    End Sub
    Sub Ulozit()
        Dim Rs As New ADODB.Recordset
        ' Ulozit edits the opened row in place and never adds one, so the row must already exist.
        Rs.Open("SELECT * from CROSS_Vyrobci where ID=" & Val(Me.Tag), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Rs.Fields("Nazev").Value = Trim(TxtNazev.Text)
        Rs.Fields("TecDocBrandID").Value = Val(txtTecDocID.Text)
        Rs.Fields("ID_Typ").Value = CboTypVyrobce.SelectedItem.DataValue
        Rs.Update()
        Rs.Close()
        Rs = Nothing
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If AddNewMode = True AndAlso TestVyrobceExist() Then
            Ixleza.Controls.UI.MsgboxTranslated("Takový Výrobce již v databázi existuje.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        Ulozit()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    Private Sub Add_Vyrobce_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' In add mode the blank row exists before the dialog opens, so any close but OK removes it.
        If AddNewMode = True AndAlso Not BlankRowDeleted AndAlso Me.DialogResult <> System.Windows.Forms.DialogResult.OK Then
            ' The row removed is the one named by Tag, the same row the dialog loaded.
            Core.NETCore.Database.DeleteRecord("CROSS_Vyrobci", CInt(Val(Me.Tag)), False, "")
            BlankRowDeleted = True
        End If
    End Sub
    Private Sub NacistVyrobce(ByVal SelectedID As Integer)
        Dim I As Integer
        Dim Rs As New ADODB.Recordset
        Rs.Open("SELECT * from CROSS_CIS_TypyVyrobcu", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        Do While Not Rs.EOF
            CboTypVyrobce.Items.Add(Rs.Fields("ID").Value, Trim(Rs.Fields("Nazev").Value & ""))
            Rs.MoveNext()
        Loop
        Rs.Close()
        ' The first item whose DataValue equals SelectedID is selected. For example, a stored type
        ' 5 held by the item at index 1 selects index 1.
        For I = 0 To CboTypVyrobce.Items.Count - 1
            If CboTypVyrobce.Items(I).DataValue = SelectedID Then
                CboTypVyrobce.SelectedIndex = I
                Exit Sub
            End If
        Next
        ' When no item matches, the third item (index 2) is selected.
        CboTypVyrobce.SelectedIndex = 2
    End Sub
    Private Function TestVyrobceExist() As Boolean
        Dim Rs As New ADODB.Recordset
        ' Quotes are doubled, and the name is compared with "=", so % and _ in it match literally.
        Rs.Open("SELECT * from CROSS_Vyrobci where Nazev = '" & Replace(Trim(TxtNazev.Text), "'", "''") & "'", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Any row with exactly this name counts, whatever its ID.
        If Not Rs.EOF Then TestVyrobceExist = True Else TestVyrobceExist = False
        Rs.Close()
        Rs = Nothing
    End Function
End Class
