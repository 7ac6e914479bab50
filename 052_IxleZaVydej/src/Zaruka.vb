' Dialog that shows three numeric values from one DOKLADY_Polozky row, picked by the ID passed to
' the constructor, and writes them back when OK is pressed. The constructor stores the ID before
' calling Nacist, so the read and the later UPDATE target the same row. Storno closes without
' saving. Database errors are passed to UI.ErrorHandler rather than thrown.
Imports Core.NETCore
Imports Core.NETCore.UI
Public Class Zaruka
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Stays -1 until the constructor sets it; both queries filter on it.
    ''' </summary>
    Private iID As Integer = -1

#Region "Konstruktory"
    Sub New(ByVal ID As Integer)
        MyBase.New()
        InitializeComponent()
        SystemResources.ResourceManager.RegisterForm(Me)
        ' Must come before Nacist, which reads iID in its WHERE clause.
        iID = ID
        Nacist()
    End Sub
#End Region

#Region "Metody"
    Private Sub Nacist()
        Dim _sqlCom As New SqlClient.SqlCommand
        Dim _sqlRead As SqlClient.SqlDataReader = Nothing

        _sqlCom.Connection = Database.Connection

        Try
            _sqlCom.CommandText = "SELECT * from DOKLADY_Polozky where ID=" & iID
            _sqlRead = _sqlCom.ExecuteReader

            ' With no matching row the controls keep their designer values.
            If _sqlRead.Read Then
                ' Appending "" turns a DBNull column into an empty string, which Val reads as 0,
                ' so a null shows as 0.
                nm_ZarukaDny.Value = Val(_sqlRead("Zaruka_Dny") & "")
                nm_ZarukaMesice.Value = Val(_sqlRead("Zaruka_Mesice") & "")
                nm_ZarukaRoky.Value = Val(_sqlRead("Zaruka_Roky") & "")
            End If

            _sqlRead.Close()

        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs on success and failure, closing the reader and command.
            Database.Close(_sqlRead, _sqlCom)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim _sqlCom As New SqlClient.SqlCommand

        _sqlCom.Connection = Database.Connection

        Try
            _sqlCom.CommandText = "UPDATE		DOKLADY_Polozky " & _
                                  "SET		Zaruka_Dny=@ZarukaDny, " & _
                                  "			Zaruka_Mesice=@ZarukaMesice, " & _
                                  "			Zaruka_Roky=@ZarukaRoky " & _
                                  "WHERE		ID=" & iID
            _sqlCom.Parameters.AddWithValue("@ZarukaDny", Me.nm_ZarukaDny.Value)
            _sqlCom.Parameters.AddWithValue("@ZarukaMesice", Me.nm_ZarukaMesice.Value)
            _sqlCom.Parameters.AddWithValue("@ZarukaRoky", Me.nm_ZarukaRoky.Value)

            _sqlCom.ExecuteNonQuery()

        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(_sqlCom)
        End Try
    End Sub
#End Region

#Region "Eventy ovládacích prvcku"
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Ulozit handles its own errors, so the form closes even if the update failed.
        Ulozit()
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub
#End Region

#Region "Eventy formu"
    Private Sub Zaruka_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        nm_ZarukaDny.Focus()
    End Sub

    Private Sub Zaruka_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next

        ' Runs each time the form becomes active, returning focus to the first field.
        nm_ZarukaDny.Focus()
    End Sub

    Private Sub nm_ZarukaRoky_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_ZarukaRoky.Enter
        On Error Resume Next

        ' Late-bound call that selects the current text, so typing replaces it.
        sender.selectall()
    End Sub

    Private Sub nm_ZarukaMesice_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_ZarukaMesice.Enter
        On Error Resume Next

        sender.selectall()
    End Sub

    Private Sub nm_ZarukaDny_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_ZarukaDny.Enter
        On Error Resume Next

        sender.selectall()
    End Sub
#End Region

End Class
