' Reads and writes single columns of one DOKLADY row, chosen by its ID, through shared properties.
' Each property builds its own SqlCommand on Database.Connection and releases it with
' Database.Close. Kurz reads Kurz2 and returns 1 when no row matches or the query throws.
' IDOdberatel reads and writes ID_Kontakt.
Namespace NETCore.Doklady.Vydane
    Public Class Doklad

        Public Shared ReadOnly Property Kurz(ByVal ID As Integer) As Double
            Get
                Dim cmd As New SqlClient.SqlCommand
                Dim rs As SqlClient.SqlDataReader = Nothing
                Try
                    cmd.CommandText = _
                        "SELECT     Je_Zahranicni,Castka ,Castka_Cizi, ID_Mena,ID_Mena_Cizi,Kurz2 ,ID_TypDokladu, Castka_Zaloha, Castka_Zaloha_Cizi " & _
                        "FROM       DOKLADY with (nolock) " & _
                        "WHERE      ID=" & ID
                    cmd.Connection = Database.Connection
                    rs = cmd.ExecuteReader()
                    If rs.Read() Then
                        ' Appending "" turns a DBNull value into a string before Database.cSysnum
                        ' converts it to a number.
                        Kurz = Database.cSysnum(rs("Kurz2") & "")
                    Else
                        ' A missing document gives a rate of 1, the same value the error path
                        ' returns.
                        Kurz = 1
                    End If
                Catch ex As Exception
                    ' The exception goes to ErrorHandler and is not rethrown, so callers get 1
                    ' instead of an exception.
                    ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                    Kurz = 1
                Finally
                    ' Runs on every path, so the reader and command are closed after a failure as
                    ' well.
                    Database.Close(rs, cmd)
                End Try
            End Get
        End Property

        Public Shared Property IDOdberatel(ByVal ID As Integer) As Integer
            Get
                Dim cmd As New SqlClient.SqlCommand("SELECT ID_Kontakt FROM DOKLADY with (nolock) WHERE ID=" & ID, Database.Connection)
                ' Val("") is 0, so a missing row or a NULL ID_Kontakt reads as 0.
                IDOdberatel = Val(cmd.ExecuteScalar() & "")
                Database.Close(cmd)
            End Get
            Set(ByVal Value As Integer)
                ' The number of affected rows is not checked, so an ID with no row changes nothing
                ' and raises no error.
                Dim cmd As New SqlClient.SqlCommand("UPDATE DOKLADY SET ID_Kontakt=" & Value & " WHERE ID=" & ID, Database.Connection)
                cmd.ExecuteNonQuery()
                Database.Close(cmd)
            End Set
        End Property

    End Class
End Namespace
