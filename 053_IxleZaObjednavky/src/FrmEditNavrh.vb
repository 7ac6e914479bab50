' Edits the name and note of one OBJEDNAVKY_Navrhy row, whose ID the caller puts in the form's
' Tag. The caller sets Tag and calls Nacist to fill both text boxes; OK saves them through Ulozit
' and closes with DialogResult OK, while Cancel closes without saving.
Imports Core.NETCore
Imports InterfaceDefinition
Public Class FrmEditNavrh
    Public Sub New()
        InitializeComponent()
        SystemResources.ResourceManager.RegisterForm(Me)
    End Sub

    Public Sub Nacist()

        ' Val reads the row ID from Tag; text that is not a number gives 0.
        Dim SQL As New SqlClient.SqlCommand("SELECT Nazev,Poznamka from OBJEDNAVKY_Navrhy where ID=" & Val(Me.Tag), Database.Connection)
        Dim R As SqlClient.SqlDataReader = SQL.ExecuteReader
        ' If no row matches, the boxes keep their current text.
        If R.Read Then
            ' Appending an empty string turns a database null into empty text before trimming.
            TxtNazev.Text = Trim(R("Nazev") & "")
            TxtPopis.Text = Trim(R("Poznamka") & "")
        End If
        Database.Close(R, SQL)
    End Sub

    Public Sub Ulozit()
        Dim SQL As New SqlClient.SqlCommand("Update OBJEDNAVKY_Navrhy Set Nazev=@Nazev, Poznamka=@Poznamka where ID=" & Val(Me.Tag), Database.Connection)
        SQL.Parameters.AddWithValue("@Nazev", TxtNazev.Text)
        SQL.Parameters.AddWithValue("@Poznamka", TxtPopis.Text)
        SQL.ExecuteNonQuery()
        Database.Close(SQL)
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Ulozit()
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
