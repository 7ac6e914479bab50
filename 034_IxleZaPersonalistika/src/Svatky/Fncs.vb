' Rebuilds one year's holiday records. It first removes every KALENDAR_Svatky row for that year,
' then walks the KALENDAR_SeznamSvatku list and writes one record per listed holiday, stamped with
' the year. Each holiday's day and month are joined with the year into a date string, which
' decides whether the date columns are filled or set to NULL.
Imports Core.NETCore

Namespace Svatky
Public Class Fncs

    Public Shared Sub Svatky_Generuj(ByVal Rok As Integer)
        Dim databs As SqlClient.SqlDataAdapter
        Dim dats As New DataSet
        ' Clearing the year first means running this again for the same year does not leave the
        ' earlier records behind.
        databs = New SqlClient.SqlDataAdapter("DELETE FROM KALENDAR_Svatky WHERE Rok = " & Rok, Database.Connection) : databs.SelectCommand.ExecuteNonQuery() : Database.Close(databs)
        databs = New SqlClient.SqlDataAdapter("SELECT * FROM KALENDAR_SeznamSvatku", Database.Connection) : databs.Fill(dats) : Database.Close(databs)
        Dim datum As String
        Dim ID As Integer
        Dim sqltext As String
        Dim xdb As SqlClient.SqlDataAdapter
        For i = 0 To dats.Tables(0).Rows.Count - 1
            ' A fresh ID is taken from Database.NewID for every listed holiday, whichever branch
            ' follows.
            ID = Database.NewID("KALENDAR_Svatky")
            ' For Den 24, Mesic 12 and Rok 2024 this gives "24.12.2024". A 29 February in a
            ' non-leap year fails IsDate and takes the NULL branch.
            datum = dats.Tables(0).Rows(i).Item("Den") & "." & dats.Tables(0).Rows(i).Item("Mesic") & "." & Rok
            If IsDate(datum) Then
                sqltext = "UPDATE KALENDAR_Svatky SET " & _
                    "IDSvatek = @IDSvatek, " & _
                    "Nazev = @Nazev, " & _
                    "Rok = @Rok, " & _
                    "Mesic = @Mesic, " & _
                    "Den = @Den, " & _
                    "Datum = @Datum " & _
                    "WHERE ID = @ID"
            Else
                sqltext = "UPDATE KALENDAR_Svatky SET " & _
                    "IDSvatek = @IDSvatek, " & _
                    "Nazev = @Nazev, " & _
                    "Rok = @Rok, " & _
                    "Mesic = NULL, " & _
                    "Den = NULL, " & _
                    "Datum = NULL " & _
                    "WHERE ID = @ID"
            End If
            xdb = New SqlClient.SqlDataAdapter(sqltext, Database.Connection)
            With xdb.SelectCommand.Parameters
                .AddWithValue("@IDSvatek", dats.Tables(0).Rows(i).Item("ID"))
                .AddWithValue("@Nazev", dats.Tables(0).Rows(i).Item("Nazev").ToString())
                .AddWithValue("@Rok", Rok)
                .AddWithValue("@Mesic", dats.Tables(0).Rows(i).Item("Mesic"))
                .AddWithValue("@Den", dats.Tables(0).Rows(i).Item("Den"))
                .AddWithValue("@Datum", datum)
                .AddWithValue("@ID", ID)
            End With
            xdb.SelectCommand.ExecuteNonQuery() : Database.Close(xdb)
        Next
        databs.Dispose()
        databs = Nothing
    End Sub

End Class
End Namespace
