' Dialog for editing one CROSS_Rozklady row whose ID comes from the form's tag. Nacist copies the
' row's whole-unit type, unit ID and part ID into the public fields and the part picker, and the
' attribute into CboPrivlastek. OK writes these values back through Ulozit and closes. Storno in
' AddNewMode deletes the row by the same ID. Nacist should run before Ulozit, because Ulozit
' writes pTypCelku and pIDCelek as they stand.
Imports Core
Imports Core.NETCore.Prevodniky

Public Class Add_RozkladOem
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' When true, Storno deletes the row identified by tag.
    ''' </summary>
    Public AddNewMode As Boolean = False
    Public pTypCelku As crs_TypKarty
    Public pIDCelek As Integer
    Public pIDDil As Integer

    Public Enum crs_TypKarty As Integer
        crs_Vlastni = 1
        crs_Vyrobce = 2
    End Enum

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Ulozit()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Načte příznaky z ID položky.
    ''' </summary>
    Public Sub Nacist()
        Dim rs_sez As New ADODB.Recordset
        ' Val returns 0 for a non-numeric tag.
        rs_sez.Open("SELECT * from CROSS_Rozklady where ID=" & Val(tag), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)

        If Not rs_sez.EOF Then
            ' Appending "" turns a DBNull into an empty string, which Val maps to 0.
            pTypCelku = Val(rs_sez.Fields("ID_Typ_Celek").Value & "")
            pIDCelek = Val(rs_sez.Fields("ID_Celek").Value & "")
            pIDDil = Val(rs_sez.Fields("ID_Dil").Value & "")

            CrossRefference.UI.FillListOfPrivlastky(CboPrivlastek, Val(rs_sez.Fields("ID_Privlastek").Value & ""), True)

        End If

        rs_sez.Close()
        rs_sez = Nothing

        ' This runs even when no row matched, leaving pIDDil at its previous value.
        Polozka_Cross1.IDCross = pIDDil

    End Sub


    ''' <summary>
    ''' Uloží do DB
    ''' </summary>
    Public Sub Ulozit()
        Dim rs_sez As New ADODB.Recordset

        rs_sez.Open("SELECT * from CROSS_Rozklady where ID=" & Val(tag), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If Not rs_sez.EOF Then
            rs_sez.Fields("ID_Typ_Celek").Value = pTypCelku
            ' ID_Typ_Dil is always written as 2, the value of crs_Vyrobce.
            rs_sez.Fields("ID_Typ_Dil").Value = 2

            rs_sez.Fields("ID_Celek").Value = pIDCelek
            rs_sez.Fields("ID_Dil").Value = Polozka_Cross1.IDCross

            rs_sez.Fields("ID_Privlastek").Value = CboPrivlastek.SelectedItem.DataValue
            rs_sez.Update()
        End If
        rs_sez.Close()
        rs_sez = Nothing
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        If AddNewMode Then
            Dim rs_sez As New ADODB.Recordset
            ' The DELETE statement is run through Recordset.Open, which returns no rows.
            rs_sez.Open("DELETE CROSS_Rozklady where ID=" & Val(tag), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
            rs_sez = Nothing
        End If
        Me.Close()
    End Sub
End Class
