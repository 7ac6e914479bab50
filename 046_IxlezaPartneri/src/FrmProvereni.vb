Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core
Public Class FrmProvereni
    Dim iIDPartner As Integer = -1

    Public Sub New(ByVal IDPartner As Integer)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()
        iIDPartner = IDPartner
        ' Přidejte jakékoliv další inicializace po volání InitializeComponent().
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmD As New SqlCommand("SELECT ID_Provereni from SYSTEM_Kontakty where ID=" & iIDPartner, NETCore.Database.Connection)
        ' No row or NULL becomes "" and then 0 through Val.
        NacistProvereni(Val(cmD.ExecuteScalar & ""))
        NETCore.Database.Close(cmD)
    End Sub


    Public Sub Ulozit()
        If CboProvereni.SelectedItem Is Nothing Then Exit Sub
        Dim cmD As New SqlCommand("UPDATE SYSTEM_Kontakty SET ID_Provereni=" & CboProvereni.SelectedItem.DataValue & " where ID=" & iIDPartner, NETCore.Database.Connection)
        cmD.ExecuteNonQuery()
        NETCore.Database.Close(cmD)

    End Sub


    Private Sub NacistProvereni(ByVal ID As Integer)
        ' Offers only levels up to the user's own IDApproving, in ascending order.
        Dim cmD As New SqlCommand("SELECT ID, Nazev  from UZIVATELE_CIS_Provereni WHERE ID<=" & CurrentConnection.mdCurrent.User.IDApproving & " ORDER BY ID ", NETCore.Database.Connection)
        Dim rsData As SqlDataReader = cmD.ExecuteReader
        While rsData.Read
            CboProvereni.Items.Add(rsData!ID, rsData!ID & " - " & rsData!Nazev)
        End While
        NETCore.Database.Close(rsData, cmD)
        For iPos As Integer = 0 To CboProvereni.Items.Count - 1
            If CboProvereni.Items(iPos).DataValue = ID Then
                CboProvereni.SelectedIndex = iPos
                Exit Sub
            End If
        Next
        ' A stored level that is not offered but within the user's clearance, such as 0, falls
        ' back to the first, lowest item, and OK then saves that level. A level above the user's
        ' clearance leaves nothing selected, so OK keeps the stored level.
        If CboProvereni.Items.Count > 0 AndAlso ID <= CurrentConnection.mdCurrent.User.IDApproving Then CboProvereni.SelectedIndex = 0
    End Sub


    Private Sub btnOK_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmProvereni_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Saving happens only here, when DialogResult is OK. Cancel, Escape and the window's close
        ' box all leave the record unchanged.
        If DialogResult = Windows.Forms.DialogResult.OK Then Ulozit()
    End Sub
End Class
