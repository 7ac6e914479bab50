Imports System.Data.SqlClient
Imports System.Windows.Forms

Namespace NETCore.Ceny
''' <summary>
''' Editor ciselniku cen: radky tabulky (ID a dane sloupce) v mrizce; Ulozit zapise zmenene, nove
''' a odebrane radky.
''' </summary>
Public Class FrmCiselnikCen
    Inherits Form
    Private ReadOnly iTabulka As String
    Private ReadOnly iSloupce As String()
    Private ReadOnly iData As New DataTable
    Public ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .Name = "Grid"}
    Public WithEvents BtnUlozit As New Button With {.Text = "Uložit", .Dock = DockStyle.Bottom, .Name = "BtnUlozit"}

    Public Sub New(ByVal Titulek As String, ByVal Tabulka As String, ParamArray Sloupce As String())
        iTabulka = Tabulka
        iSloupce = Sloupce
        Text = Titulek
        Size = New Drawing.Size(500, 400)
        Controls.Add(Grid)
        Controls.Add(BtnUlozit)
        Using ad As New SqlDataAdapter("SELECT ID, " & String.Join(", ", Sloupce) & " FROM " & Tabulka & " WHERE ID > 0 ORDER BY ID", Database.Connection)
            ad.Fill(iData)
        End Using
        Grid.DataSource = iData
        Grid.Columns("ID").ReadOnly = True
    End Sub

    Private Sub BtnUlozit_Click(sender As Object, e As EventArgs) Handles BtnUlozit.Click
        Grid.EndEdit()
        For Each r As DataRow In iData.Rows
            Dim cmd As New SqlCommand With {.Connection = Database.Connection}
            Select Case r.RowState
                Case DataRowState.Added
                    cmd.CommandText = "INSERT INTO " & iTabulka & " (" & String.Join(", ", iSloupce) & ") VALUES (@" & String.Join(", @", iSloupce) & ")"
                Case DataRowState.Modified
                    cmd.CommandText = "UPDATE " & iTabulka & " SET " & String.Join(", ", iSloupce.Select(Function(s) s & "=@" & s)) & " WHERE ID=@ID"
                    cmd.Parameters.AddWithValue("@ID", r("ID"))
                Case DataRowState.Deleted
                    cmd.CommandText = "DELETE " & iTabulka & " WHERE ID=@ID"
                    cmd.Parameters.AddWithValue("@ID", r("ID", DataRowVersion.Original))
                Case Else
                    Continue For
            End Select
            If r.RowState <> DataRowState.Deleted Then
                For Each s In iSloupce
                    cmd.Parameters.AddWithValue("@" & s, r(s))
                Next
            End If
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Next
        iData.AcceptChanges()
        DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
