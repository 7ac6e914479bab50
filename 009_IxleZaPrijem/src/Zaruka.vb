' Lets the user view and change the warranty length, as days, months and years, of one
' DOKLADY_Polozky row whose ID is read from the form's Tag. Nacist fills the three numeric
' controls from that row, and Ulozit writes their values back with an UPDATE. OK saves and then
' closes, while Storno closes without saving. Tag must hold the row ID before either method runs;
' a non-numeric Tag becomes 0 through Val.
Imports System.Data.SqlClient

Imports Core.NETCore
Imports Core.NETCore.UI
Public Class Zaruka
    Inherits Ixleza.Controls.IForm

    ' <--------------Kód formuláře------------->
    Public Sub Nacist()
        Dim dbcnt As New SqlCommand
        dbcnt.Connection = Core.NETCore.Database.Connection
        Dim dtr As SqlDataReader = Nothing
        Try
            ' Select
            dbcnt.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE ID=" & Val(Tag)
            dtr = dbcnt.ExecuteReader()
            ' If no row matches, the controls keep whatever values they already had.
            If dtr.Read() Then
                ' Appending an empty string turns a database null into text, so Val yields 0 for
                ' an empty column.
                nm_ZarukaDny.Value = Val(dtr("Zaruka_Dny") & "")
                nm_ZarukaMesice.Value = Val(dtr("Zaruka_Mesice") & "")
                nm_ZarukaRoky.Value = Val(dtr("Zaruka_Roky") & "")
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(dtr, dbcnt)
        End Try

    End Sub

    Public Sub Ulozit()
        Dim dbcnt As New SqlCommand
        dbcnt.Connection = Core.NETCore.Database.Connection
        Try
            ' Update
            dbcnt.CommandText = "UPDATE DOKLADY_Polozky SET " & _
            "Zaruka_Dny=" & nm_ZarukaDny.Value & ", " & _
            "Zaruka_Mesice=" & nm_ZarukaMesice.Value & ", " & _
            "Zaruka_Roky=" & nm_ZarukaRoky.Value & _
            " WHERE ID = " & Val(Me.Tag)

            dbcnt.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(dbcnt)
        End Try
    End Sub
    ' </--------------Kód formuláře------------->

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Ulozit passes its own errors to the error handler, so the form still closes after a
        ' failed save.
        Ulozit()
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()

    End Sub

    Private Sub Zaruka_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        nm_ZarukaDny.Focus()

    End Sub

    Private Sub Zaruka_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        nm_ZarukaDny.Focus()

    End Sub

    Private Sub nm_ZarukaRoky_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_ZarukaRoky.Enter
        On Error Resume Next
        ' The late-bound call selects the current text so that typing replaces it; any error is
        ' ignored.
        sender.selectall()
    End Sub

    Private Sub nm_ZarukaMesice_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_ZarukaMesice.Enter
        On Error Resume Next
        sender.selectall()
    End Sub

    Private Sub nm_ZarukaDny_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_ZarukaDny.Enter
        On Error Resume Next
        sender.selectall()
    End Sub
End Class
