Public Class PCLTasks


End Class
Public Class PCLEvents

    ''' <summary>
    ''' Funkce přidá událost
    ''' </summary>
    ''' <param name="Owner">Rodičovský formulář</param>
    ''' <param name="Datum">Datum události</param>
    ''' <param name="IDProject">ID projektu</param>
    ''' <param name="Modal">Modalita okna</param>
    ''' <remarks></remarks>
    Public Shared Sub Add(Owner As Controls.IForm, Datum As Date, IDProject As Integer, Optional Modal As Boolean = True)

        ' The new event's ID is taken before the form opens; the form gets True here, where Edit
        ' passes False.
        Dim ID As Integer = Core.NETCore.Database.NewID("PROJECT_Events")
        Dim frm As New frmAddEvent(ID, IDProject, True, Datum)
        Owner.ChildManager.ShowForm(frm)

    End Sub

    ''' <summary>
    ''' Funkce editx událost
    ''' </summary>
    ''' <param name="Owner">Rodičovský formulář</param>
    ''' <param name="ID">ID události</param>
    ''' <param name="IDProject">ID projektu</param>
    ''' <param name="Modal">Modalita formuláře</param>
    ''' <remarks></remarks>
    Public Shared Sub Edit(Owner As Controls.IForm, ID As Integer, IDProject As Integer, Optional Modal As Boolean = True)
        Dim frm As New frmAddEvent(ID, IDProject, False)
        Owner.ChildManager.ShowForm(frm)
    End Sub
    ''' <summary>
    ''' Funkce smaže událost
    ''' </summary>
    ''' <param name="ID">ID smazané události</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Delete(ID As Integer) As Boolean
        Dim sqlcmd As New SqlClient.SqlCommand
        Try
            sqlcmd.CommandText = "DELETE PROJECT_Events WHERE ID=" & ID
            sqlcmd.Connection = Core.NETCore.Database.Connection
            sqlcmd.ExecuteNonQuery()
            ' True means the command ran without an exception, even if no row had that ID.
            Return True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' HandleErr reports the error and nothing is rethrown, so callers only see False.
            Return False
        Finally
            ' Runs on both paths, so the command is closed whether or not the delete worked.
            Core.NETCore.Database.Close(sqlcmd)
        End Try
    End Function
End Class
