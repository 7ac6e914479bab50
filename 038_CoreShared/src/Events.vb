' Adds, checks and deletes rows in the _Sysevents table by event ID, using the shared
' Database.Connection. Each AddEvent sends one SQL batch that refreshes an existing row or inserts
' a new one. UsersDestination is either empty or holds the target user IDs, each wrapped in #
' marks. Database errors are caught and dropped everywhere, so no caller gets a failure, and
' CheckEvent reports False when its query fails.
Imports System.Data.SqlClient

Public Class Events

    Public Class UI

        ''' <summary>
        ''' Metóda pridá udalosť prostredníctvom ID udalosti.
        ''' </summary>
        Public Shared Sub AddEvent(ByVal EventID As InterfaceDefinition.Enums.Events)
            Try
                ' The batch counts the matching rows twice. With one row, it updates Datum to
                ' server time and clears UsersDestination. With none, it inserts a row. With two
                ' or more, it changes nothing. The enum value is added to the SQL as its number.
                Dim cmd As New SqlClient.SqlCommand("IF isnull((SELECT count(ID_Event) FROM _Sysevents WHERE ID_Event=" & EventID & "),0)=1 " &
                                          "BEGIN " &
                                          "UPDATE _Sysevents SET Datum=GetDate(),UsersDestination=''" &
                                          " WHERE ID_Event=" & EventID &
                                          " END" &
                                          " IF isnull((SELECT count(ID_Event) FROM _Sysevents WHERE ID_Event=" & EventID &
                                           "),0)=0 " &
                                          "BEGIN " &
                                          "INSERT INTO _Sysevents(ID_Event,Datum,UsersDestination)" &
                                          " Values (" & EventID & ",GetDate(),'') " &
                                          "END    ", Database.Connection)
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    ' The command is closed even when execution throws; the outer empty Catch then
                    ' drops any error from either step.
                    Database.Close(cmd)
                End Try
            Catch
            End Try
        End Sub

        Public Shared Sub AddEvent(ByVal EventID As System.Int32, ByVal Users As List(Of Integer))
            Dim SQL As New SqlClient.SqlCommand
            Dim usr As String = ""
            ' For example, users 3 and 17 give "#3##17#".
            For Each Usr_ID As Integer In Users
                usr += "#" & Usr_ID & "#"
            Next
            ' A list longer than 100 characters is stored as an empty string, the same value an
            ' empty list or the one-argument overload gives.
            If usr.Length > 100 Then usr = ""

            SQL.Connection = Database.Connection
            Try
                SQL.CommandText = "IF isnull((SELECT count(ID_Event) FROM _Sysevents WHERE ID_Event=" & EventID & "),0)=1 " &
                                          "BEGIN " &
                                          "UPDATE _Sysevents SET Datum=GetDate(),UsersDestination='" & usr &
                                          "' WHERE ID_Event=" & EventID &
                                          " END" &
                                          " IF isnull((SELECT count(ID_Event) FROM _Sysevents WHERE ID_Event=" & EventID &
                                           "),0)=0 " &
                                          "BEGIN " &
                                          "INSERT INTO _Sysevents(ID_Event,Datum,UsersDestination)" &
                                          " Values (" & EventID & ",GetDate(),'" & usr & "') " &
                                          "END    "
                SQL.ExecuteNonQuery()
            Catch ex As Exception
                ' A failure ends the call silently, and Finally still closes the command.
                Return
            Finally
                Database.Close(SQL)
            End Try
        End Sub


        Public Shared Function CheckEvent(ByVal CheckedEventID As InterfaceDefinition.Enums.Events)
            Dim SQL As SqlCommand = Nothing
            Dim tmp As Boolean = False

            Try
                SQL = New SqlClient.SqlCommand("SELECT COUNT(*) CNT FROM _Sysevents WHERE ID_Event=" & CheckedEventID, Database.Connection)

                ' Val turns the scalar into a number; if anything fails before this line, tmp
                ' stays False.
                Dim pocet As Integer = Val(SQL.ExecuteScalar)
                tmp = pocet > 0
            Catch
            Finally
                Try
                    ' SQL stays Nothing if the constructor threw, so Close has its own Try and
                    ' cannot throw out of Finally.
                    Database.Close(SQL)
                Catch ex As Exception
                End Try
            End Try
            Return tmp
        End Function

        Public Shared Function ClearEvent(ByVal CheckedEventID As InterfaceDefinition.Enums.Events)
            Dim SQL As SqlCommand = Nothing
            Dim tmp As Boolean = False

            Try
                SQL = New SqlClient.SqlCommand("DELETE FROM _Sysevents WHERE ID_Event=" & CheckedEventID, Database.Connection)
                SQL.ExecuteNonQuery()
            Catch
            Finally
                Try
                    Database.Close(SQL)
                Catch ex As Exception
                End Try
            End Try
            ' tmp is never assigned in this function, so it returns False whether or not any rows
            ' were deleted.
            Return tmp
        End Function
    End Class
End Class
