' Edits one DOKLADY row: the constructor stores its ID and loads customer, recipient and document
' number into the controls, and OK writes them back with an UPDATE, then closes. Both database
' methods pass exceptions to ErrorHandler and close their objects in Finally.
Imports Core.NETCore.Database
Imports Core.NETCore.UI

Public Class AdminEdit
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set once by the constructor; both queries select the row by it.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    Public Sub New(ByVal IDDoklad As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDDoklad = IDDoklad
        Nacist()
    End Sub
    Private Sub Nacist()
        Dim Command As New SqlClient.SqlCommand
        Dim Cmr As SqlClient.SqlDataReader = Nothing

        Command.Connection = Core.NETCore.Database.Connection
        Try
            Command.CommandText = "SELECT * from DOKLADY where ID=" & iIDDoklad
            Cmr = Command.ExecuteReader
            If Cmr.Read Then
                ' Appending an empty string turns a DBNull into text, so Val yields 0 for a
                ' missing contact.
                AX_Zakaznik1.IDKontakt = CInt(Val(Cmr("ID_Kontakt") & ""))
                AX_Zakaznik2.IDKontakt = CInt(Val(Cmr("ID_Prijemce") & ""))
                TxtCislo.Text = Trim(Cmr("Cislo_Dokladu") & "")
            End If
            Cmr.Close()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Cmr, Command)
        End Try
    End Sub

    Public Sub Ulozit()
        Dim Command As New SqlClient.SqlCommand

        Command.Connection = Core.NETCore.Database.Connection
        Try

            Command.CommandText = _
"UPDATE		DOKLADY SET		ID_Kontakt=" & AX_Zakaznik1.IDKontakt & ", " & _
" 			ID_Prijemce=" & IIf(AX_Zakaznik2.IDProvozovna > 0, AX_Zakaznik2.IDProvozovna, AX_Zakaznik2.IDKontakt) & ", " & _
"			Cislo_Dokladu=@Cislo_Dokladu WHERE		ID=" & iIDDoklad
            Command.Parameters.AddWithValue("@Cislo_Dokladu", TxtCislo.Text & "")

            Command.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Command)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnOK.Click
        ' The form closes even when saving throws, since Ulozit handles its own errors.
        Ulozit()
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub
End Class
