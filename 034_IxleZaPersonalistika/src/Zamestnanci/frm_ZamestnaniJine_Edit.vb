' Edits one previous-employment record stored as a row of UZIVATELE_Seznamy. The constructor
' stores the mode, user ID and row ID. Mode 1 loads that row's four values into the form, and mode
' 0 leaves the fields empty. Pressing OK requires an organization, then updates the row with the
' form's values and closes with DialogResult.OK.
Imports System.Data.SqlClient
Imports Core.Ciselniky
Imports Core.NETCore

Namespace Zamestnanci
Public Class frm_ZamestnaniJine_Edit

    Dim _ID, _IDUser As Long
    Dim _Style As Byte

    Public Sub New(Style As Byte, IDUser As Long, IDRow As Long)

        InitializeComponent() ' This call is required by the designer.
        Call Init(Style, IDUser, IDRow)

    End Sub

    Private Sub Init(Style As Byte, IDUser As Long, ID As Long)
        _ID = ID
        _IDUser = IDUser
        _Style = Style
        ' Set here so that closing the form any way other than a successful OK reports Cancel to
        ' the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Select Case Style
            Case 0
            Case 1
                Call Me.Fill()
        End Select
    End Sub

    Private Sub Fill()

        Dim cmd As SqlDataAdapter
        Dim ds As DataSet
        Dim tb As DataRow

        cmd = New SqlDataAdapter("SELECT * FROM UZIVATELE_Seznamy WHERE ID = " & _ID, Database.Connection)
        ds = New DataSet
        cmd.Fill(ds)
        Database.Close(cmd)

        ' Expects the ID to match a row, because Rows(0) throws when the table is empty.
        tb = ds.Tables(0).Rows(0)
        ' Appending "" turns a NULL column into an empty string. Val1 holds the organization, Val2
        ' the from value, Val3 the position and Val4 the workload.
        tOrg.Text = tb("Val1") & ""
        tPos.Text = tb("Val3") & ""
        cboFrom.Text = tb("Val2") & ""
        tWrkload.Text = tb("Val4") & ""


        tb = Nothing
        Call ds.Dispose()
        ds = Nothing
        Call cmd.Dispose()
        cmd = Nothing

    End Sub

    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click


        If tOrg.Text = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Nebyla vyplněna organizace. ", MsgBoxStyle.Information, "Průběh předchozích zaměstnání", "")
            tOrg.Select()
        Else

            Dim cmd As SqlDataAdapter
            ' The user's text goes in as parameters, and ID_Seznam is always written as 15.
            cmd = New SqlDataAdapter("UPDATE UZIVATELE_Seznamy SET ID_Uzivatel = " & _IDUser & ", ID_Seznam = 15, Val1 = @Val1, Val3 = @Val3, Val2 = @Val2, Val4 = @Val4 WHERE ID = " & _ID, Database.Connection)
            cmd.SelectCommand.Parameters.AddWithValue("@Val1", tOrg.Text)
            cmd.SelectCommand.Parameters.AddWithValue("@Val3", tPos.Text)
            cmd.SelectCommand.Parameters.AddWithValue("@Val2", cboFrom.Text)
            cmd.SelectCommand.Parameters.AddWithValue("@Val4", tWrkload.Text)
            cmd.SelectCommand.ExecuteNonQuery()
            Call Database.Close(cmd)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        End If

    End Sub

End Class
End Namespace
