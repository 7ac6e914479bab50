' Checks a login and password against PROJECT_Resources and, on a match, loads that user's
' identity and permission flags into the ProjectVars globals for the rest of the program to read.
Imports System.Data.SqlClient
Public Class ProjectUsers

    Public Shared Function LogIn(ByVal User As String, ByVal Pwd As String) As Boolean
        Dim comm As New SqlCommand
        Dim myReader As SqlDataReader
        Try
            comm.CommandText = "SELECT * FROM PROJECT_Resources WHERE Login=@Login AND Password=@Password "
            ' Nothing becomes an empty string, so both parameters always carry a value.
            comm.Parameters.AddWithValue("@Login", If(User, ""))
            comm.Parameters.AddWithValue("@Password", If(Pwd, ""))
            comm.Connection = Core.NETCore.Database.Connection
            myReader = comm.ExecuteReader
            ' Only the first matching row is used; no match returns False and leaves the globals
            ' as they were.
            If myReader.Read Then
                iUserName = Trim(myReader("Name") & "")
                iIDUser = Val(myReader("ID"))

                iUserEmail = Trim(myReader("Email") & "")
                iUserPhone = Trim(myReader("Phone") & "")


                ' A flag is True only when the column reads as 1; a null gives "" and so 0,
                ' meaning False.
                iUserAllow_Projects = IIf(Val(myReader("Allow_Projects") & "") = 1, True, False)
                iUserAllow_TaskManager = IIf(Val(myReader("Allow_TaskManager") & "") = 1, True, False)
                iUserAllow_Charts = IIf(Val(myReader("Allow_Charts") & "") = 1, True, False)
                iUserAllow_Setting = IIf(Val(myReader("Allow_Setting") & "") = 1, True, False)
                iUserAllow_Users = IIf(Val(myReader("Allow_Users") & "") = 1, True, False)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
            Return False
        Finally
            Core.NETCore.Database.Close(myReader, comm)
        End Try

    End Function


End Class
