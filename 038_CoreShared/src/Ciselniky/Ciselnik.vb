' Reads one text value from row ID of a_Ciselnik, with cSloupec choosing the column Val_N (so 3
' reads Val_3). The result is trimmed, and it is "" when no row is found or any error occurs.
' Database.Close always releases the reader and the connection.
Imports System.Data.SqlClient

Namespace Ciselniky
Public Class Ciselnik


    Public Shared Function GetItem(ByVal ID As Integer, Optional ByVal cSloupec As Integer = 1) As String
        Dim rd As SqlDataReader = Nothing
        Dim cm As New SqlCommand
        Try

            cm.CommandText = "SELECT Val_" & cSloupec & " from a_Ciselnik with (nolock) where ID=" & ID
            cm.Connection = Database.Connection
            rd = cm.ExecuteReader
            If rd.Read Then Return Trim(rd("Val_" & cSloupec) & "") Else Return ""
        Catch ex As Exception
            Return ""
        Finally
            Database.Close(rd, cm)
        End Try
    End Function
End Class
End Namespace
