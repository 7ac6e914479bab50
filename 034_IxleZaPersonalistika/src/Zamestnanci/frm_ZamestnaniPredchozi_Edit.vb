' Edits one previous-employment entry stored as a row of UZIVATELE_Seznamy, whose Val1–Val4
' columns hold organisation, position, start and end. The constructor stores the style, user and
' row ID, then style 1 loads the existing row into the fields. OK checks the organisation and
' writes all four fields back to the row with _ID.
Imports Ixleza.Controls.UI
Namespace Zamestnanci
Public Class frm_ZamestnaniPredchozi_Edit

    Private _ID As Long
    Private _IDUser As Long
    Private _Style As Byte

    Public Sub New(ByVal Style As Byte, ByVal IDUser As Long, ByVal IDRow As Long)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        Init(Style, IDUser, IDRow)

    End Sub
    Private Sub Init(ByVal Style As Byte, ByVal IDUser As Long, ByVal ID As Long)

        _ID = ID
        _IDUser = IDUser
        _Style = Style

        ' Cancel is the default, so closing without saving reports Cancel to the caller.
        Me.DialogResult = DialogResult.Cancel

        ' Only style 1 loads data; any other value leaves the fields blank.
        Select Case Style
            Case 1
                Fill()
            Case 0
                Exit Select

        End Select
    End Sub
    Private Sub Fill()
        Dim da As New SqlClient.SqlDataAdapter("SELECT * FROM UZIVATELE_Seznamy WHERE ID = " & _ID, Core.NETCore.Database.Connection)
        Dim ds As New DataSet

        da.Fill(ds)
        Core.NETCore.Database.Close(da)

        ' A row with _ID must exist; with no rows, Rows(0) throws.
        With ds.Tables(0).Rows(0)
            ' Appending "" turns a DBNull column into empty text.
            tOrg.Text = .Item("Val1") & ""
            tPos.Text = .Item("Val2") & ""
            cboFrom.Text = .Item("Val3") & ""
            cboTo.Text = .Item("Val4") & ""
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If tOrg.Text = "" Then
            MsgboxTranslated("Nebyla vyplněna organizace. ", MsgBoxStyle.Information, "Průběh předchozích zaměstnání", "")
            tOrg.Select()
            Exit Sub
        End If

        Dim da As SqlClient.SqlDataAdapter
            ' The UPDATE runs through the adapter's SelectCommand via ExecuteNonQuery, with
            ' ID_Seznam fixed at 14.
            da = New SqlClient.SqlDataAdapter("UPDATE UZIVATELE_Seznamy SET " & _
                            "ID_Uzivatel = " & _IDUser & ", " & _
                            "ID_Seznam = 14, " & _
                            "Val1 = @Val1, " & _
                            "Val2 = @Val2, " & _
                            "Val3 = @Val3, " & _
                            "Val4 = @Val4 " & _
                            "WHERE ID = " & _ID, Core.NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@Val1", tOrg.Text)
        da.SelectCommand.Parameters.AddWithValue("@Val2", tPos.Text)
        da.SelectCommand.Parameters.AddWithValue("@Val3", cboFrom.Text)
        da.SelectCommand.Parameters.AddWithValue("@Val4", cboTo.Text)
        da.SelectCommand.ExecuteNonQuery()

        Core.NETCore.Database.Close(da)
        ' OK is set only after the update has run.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

End Class
End Namespace
