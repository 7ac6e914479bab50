' Same flow as the OEM form, but the whole comes from AxProdukt1.IDSkupina and ID_Typ_Celek is
' fixed at 1. Nacist loads ID_Celek into the control. OK calls Ulozit, which in add mode refuses a
' link identical to an existing one. Storno in add mode deletes the row named by Tag, since that
' row exists before the form closes.
Imports Core

Public Class AddServicing_Vlastni

    Public Enum crs_TypKarty
        crs_Vlastni = 1
        crs_Vyrobce = 2
    End Enum
    ''' <summary>
    ''' In add mode the Tag row is deleted on Storno or on a duplicate, and Ulozit searches for an
    ''' identical link before writing.
    ''' </summary>
    Public AddNewMode As Boolean = False
    Public iTypDilu As crs_TypKarty
    Public iIDDil As Integer

    Public Sub Nacist()
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from CROSS_Rozklady where ID=" & Val(Me.Tag), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
        If rs.EOF = False Then

            ' Val reads ID_Celek after concatenation turns Null into a string. When no row has
            ' this ID, IDSkupina is left untouched.
            Me.AxProdukt1.IDSkupina = Val(rs("ID_Celek").Value & "")
        End If
        rs.Close()
        rs = Nothing
    End Sub
    Public Sub Ulozit()
        Dim rs As New ADODB.Recordset
        If AddNewMode = True Then
            rs.Open("SELECT * from CROSS_Rozklady " & _
        "WHERE " & _
        "     ID_Typ_Celek=1 " & _
        " AND " & _
        "           ID_Typ_Dil=" & iTypDilu & _
        " AND " & _
        "           ID_Celek=" & Me.AxProdukt1.IDSkupina & _
        " AND " & _
        "           ID_Dil=" & iIDDil, CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Any row with the same four key values counts as a duplicate. The Tag row is then
            ' deleted and DialogResult is switched to Cancel, so the caller can tell nothing was
            ' saved.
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
        If rs.EOF = False Then
            rs("ID_Typ_Celek").Value = 1
            rs("ID_Typ_Dil").Value = iTypDilu
            rs("ID_Celek").Value = Me.AxProdukt1.IDSkupina
            rs("ID_Dil").Value = iIDDil
            ' Every save overwrites ID_Privlastek with -1, whatever value it held before.
            rs("ID_Privlastek").Value = -1
            rs.Update()
        End If
        rs.Close()
        rs = Nothing
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        If AddNewMode = True Then
            Dim rs As New ADODB.Recordset
            rs.Open("DELETE CROSS_Rozklady where ID=" & Val(Me.Tag), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
            rs = Nothing
        End If
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' OK is assigned first because Ulozit may override it with Cancel, and Close then returns
        ' whichever value remains.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Ulozit()
        Me.Close()
    End Sub
End Class
