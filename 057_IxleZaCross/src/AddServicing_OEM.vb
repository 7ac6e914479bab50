' Edits one CROSS_Rozklady row, whose ID is read from the form's Tag, so that it links part iIDDil
' of kind iTypDilu to the whole picked in Polozka_Cross1, with ID_Typ_Celek fixed at 2. The caller
' sets Tag, AddNewMode, iTypDilu and iIDDil, then calls Nacist to fill the control. OK runs
' Ulozit. In add mode the row already exists, so a rejected duplicate or Storno deletes it.
Imports Core

Public Class AddServicing_OEM
    Inherits Ixleza.Controls.IForm

    Public Enum crs_TypKarty
        crs_Vlastni = 1
        crs_Vyrobce = 2
    End Enum
    ''' <summary>
    ''' When True, Ulozit checks for a duplicate link first, and Storno or a found duplicate deletes
    ''' the row named by Tag.
    ''' </summary>
    Public AddNewMode As Boolean = False
    Public iTypDilu As crs_TypKarty
    Public iIDDil As Integer

    Public Sub Nacist()
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from CROSS_Rozklady where ID=" & Val(Me.Tag), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
        If rs.EOF = False Then
            ' Appending "" turns a Null column into a string that Val accepts. If no row matches,
            ' the control keeps its current value.
            Me.Polozka_Cross1.IDCross = Val(rs("ID_Celek").Value & "")
        End If
        rs.Close()
        rs = Nothing
    End Sub
    Private Sub Ulozit()
        Dim rs As New ADODB.Recordset
        If AddNewMode = True Then
            rs.Open("SELECT * from CROSS_Rozklady " & _
        "WHERE " & _
        "     ID_Typ_Celek=2 " & _
        " AND " & _
        "           ID_Typ_Dil=" & iTypDilu & _
        " AND " & _
        "           ID_Celek=" & Me.Polozka_Cross1.IDCross & _
        " AND " & _
        "           ID_Dil=" & iIDDil, CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' A match means this whole/part pair is already stored, for example kind 2, whole 15,
            ' part 7. The new row is deleted and the dialog result becomes Cancel.
            If rs.EOF = False Then
                Ixleza.Controls.UI.MsgboxTranslated("Takový díl již v rozkladu existuje.", MsgBoxStyle.Information, Nothing, "")
                rs.Close()
                rs.Open("DELETE CROSS_Rozklady where ID=" & Val(Me.Tag), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
                rs = Nothing
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If
            rs.Close()
        End If

        rs.Open("SELECT * from CROSS_Rozklady where ID=" & Val(Me.Tag), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' If the row for Tag is gone, nothing is written and no message is shown.
        If rs.EOF = False Then
            rs("ID_Typ_Celek").Value = 2
            rs("ID_Typ_Dil").Value = iTypDilu
            rs("ID_Celek").Value = Me.Polozka_Cross1.IDCross
            rs("ID_Dil").Value = iIDDil
            rs("ID_Privlastek").Value = -1
            rs.Update()
        End If
        rs.Close()
        rs = Nothing
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' This is set before Ulozit runs so that Ulozit can replace it with Cancel when it rejects
        ' a duplicate.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Ulozit()
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        If AddNewMode = True Then
            Dim rs As New ADODB.Recordset
            rs.Open("DELETE CROSS_Rozklady where ID=" & Val(Me.Tag), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
            rs = Nothing
        End If
        Me.Close()
    End Sub
End Class
