' Edits one row of the resolution code list, picked by the ID held in the form's Tag. Nacist loads
' its name and colour into the fields. Closing with OK validates the name and writes both values
' back through Ulozit. Closing any other way deletes the row when AddNewMode is set, so a row
' inserted before opening is rolled back. Tag must be set before Nacist runs and before the form
' closes.
Imports System.Data.SqlClient
Imports Ixleza.Controls

Partial Public Class AddReseniPolozka

    ''' <summary>
    ''' When True, cancelling the dialog deletes the row identified by Tag, so leave it False when
    ''' editing an existing row.
    ''' </summary>
    Public AddNewMode As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub Nacist()

        ' Val turns a non-numeric Tag into 0, so the query then looks for ID 0.
        Dim cmd As SqlCommand = New SqlCommand("SELECT Nazev,Barva from DOKLADY_Pohledavky_CIS_Reseni WHERE ID=" & Val(Me.Tag), Core.NETCore.Database.Connection())
        Dim rd As SqlDataReader = cmd.ExecuteReader()
        If rd.Read Then
            ' Appending "" turns a DBNull column into an empty string before trimming.
            Me.TxtNazev.Text = Trim(rd.Item("Nazev") & "")


            Me.clr_Radek.Value = Val(rd.Item("Barva") & "")
        End If
        Call Core.NETCore.Database.Close(rd, cmd)


    End Sub

    Public Sub Ulozit()
        ' The colour is stored as its ARGB integer, the same number Nacist puts back into
        ' clr_Radek.Value.
        Dim cmd As SqlCommand = New SqlCommand("UPDATE DOKLADY_Pohledavky_CIS_Reseni SET Nazev=@Nazev, Barva=" & Me.clr_Radek.Color.ToArgb & " WHERE ID=" & Val(Me.Tag), Core.NETCore.Database.Connection())
        cmd.Parameters.AddWithValue("@Nazev", Me.TxtNazev.Text)
        cmd.ExecuteNonQuery()
        Call Core.NETCore.Database.Close(cmd)


    End Sub

    Private Function ValidateForm() As Boolean

        ' A blank or whitespace-only name is the only thing that blocks saving.
        If Trim(Me.TxtNazev.Text) = "" Then
            UI.MsgboxTranslated("Název musí být vyplněn.", MsgBoxStyle.OkOnly, Nothing, "")
            Me.TxtNazev.Focus()
            Return False
        End If

        Return True


    End Function

    Private Sub DeleteOnCancelNew()

        Dim cmd As SqlCommand = New SqlCommand("DELETE DOKLADY_Pohledavky_CIS_Reseni where ID=" & Val(Me.Tag), Core.NETCore.Database.Connection())
        cmd.ExecuteNonQuery()
        Call Core.NETCore.Database.Close(cmd)

    End Sub

    Private Sub FrmZapocet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Select Case Me.DialogResult

            Case Windows.Forms.DialogResult.OK

                If ValidateForm() Then
                    Call Ulozit()
                Else
                    ' Cancelling the close keeps the dialog open with the typed values, so the
                    ' user can correct the name.
                    e.Cancel = True

                End If

            Case Else

                If Me.AddNewMode Then Call DeleteOnCancelNew()

        End Select


    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
