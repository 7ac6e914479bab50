Namespace NETCore.Project
''' <summary>
''' Ukol spravce ukolu (PROJECT_Items): zalozeni a udaje, ktere ctou seznamy a nahled ukolu.
''' </summary>
Public Class Item

    ''' <summary>Jak daleko je tym s ukolem: podil clenu tymu, kteri svou cast dokoncili.</summary>
    Public Structure TaskRealizationInfo
        Public TeamCount As Integer
        Public TeamFinished As Integer
        Public PercentFinished As Integer
    End Structure

    ''' <summary>
    ''' Zalozi ukol partnera IDPartner, ktery vytvoril a dozoruje uzivatel IDUser, s planovanym
    ''' zacatkem a koncem ted a s platbou v domaci mene; vraci jeho ID (-1 pri chybe). ChangedDate
    ''' 1900 znamena "nezmeneno".
    ''' </summary>
    Public Shared Function Create(ByVal IDPartner As Integer, ByVal IDUser As Integer, Optional ByVal IDProject As Integer = -1, Optional ByVal IDGroup As Integer = -1,
                                  Optional ByVal Priority As Integer = 0, Optional ByVal TaskName As String = "", Optional ByVal Description As String = "",
                                  Optional ByVal ViewInEvents As Integer = 1, Optional ByVal IDCRMItem As Integer = -1) As Integer
        Dim cm As New SqlCommand("INSERT INTO PROJECT_Items (IDPartner, IDUserCreated, IDUserAssigned, IDSupervisor, IDProject, IDGroup, IDType, IDCountry, Priority, TaskName, Description, " &
                                 "ViewInEvents, IDCRMItem, ChargeIDCurrency, ChargeTotal, CreatedDate, ChangedDate, PlanedDate_Start, PlanedDate_Finish, Recurrence, TaskStarted, TaskFinished, TaskCancelled, TaskRejected) " &
                                 "VALUES (@IDPartner, @IDUser, @IDUser, @IDUser, @IDProject, @IDGroup, -1, -1, @Priority, @TaskName, @Description, @ViewInEvents, @IDCRMItem, @IDMena, 0, " &
                                 "GetDate(), '19000101', GetDate(), GetDate(), 0, 0, 0, 0, 0); SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@IDPartner", IDPartner)
            cm.Parameters.AddWithValue("@IDUser", IDUser)
            cm.Parameters.AddWithValue("@IDProject", IDProject)
            cm.Parameters.AddWithValue("@IDGroup", IDGroup)
            cm.Parameters.AddWithValue("@Priority", Priority)
            cm.Parameters.AddWithValue("@TaskName", TaskName)
            cm.Parameters.AddWithValue("@Description", Description)
            cm.Parameters.AddWithValue("@ViewInEvents", ViewInEvents)
            cm.Parameters.AddWithValue("@IDCRMItem", IDCRMItem)
            cm.Parameters.AddWithValue("@IDMena", WorldRegions.Currency.Currency.ID)
            Return CInt(cm.ExecuteScalar)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        Finally
            Database.Close(cm)
        End Try
    End Function

    Private Shared Function Hodnota(ByVal Sql As String, ByVal ID As Integer, Optional ByVal IDUser As Integer = -1) As Object
        Return Database.Scalar(Sql, "@ID", ID, "@IDUser", IDUser)
    End Function

    ''' <summary>Partner ukolu; -1, kdyz zadny neni.</summary>
    Public Shared Function IDPartner(ByVal ID As Integer) As Integer
        Return CInt(Val(Hodnota("SELECT isnull(IDPartner,-1) FROM PROJECT_Items WHERE ID=@ID", ID) & ""))
    End Function

    ''' <summary>Supervizor ukolu; -1, kdyz zadny neni.</summary>
    Public Shared Function IDSupervisor(ByVal ID As Integer) As Integer
        Dim v = Hodnota("SELECT isnull(IDSupervisor,-1) FROM PROJECT_Items WHERE ID=@ID", ID)
        Return If(v Is Nothing, -1, CInt(v))
    End Function

    ''' <summary>True, kdyz je uzivatel v tymu ukolu.</summary>
    Public Shared Function UserInTeam(ByVal ID As Integer, ByVal IDUser As Integer) As Boolean
        Return CInt(Hodnota("SELECT count(*) FROM PROJECT_Items_Team WHERE IDTaskItem=@ID AND IDUser=@IDUser", ID, IDUser)) > 0
    End Function

    ''' <summary>True, kdyz je ukol uzavren: dokoncen, zrusen nebo odmitnut.</summary>
    Public Shared Function IsClosed(ByVal ID As Integer) As Boolean
        Return CInt(Hodnota("SELECT count(*) FROM PROJECT_Items WHERE ID=@ID AND (isnull(TaskFinished,0)=1 OR isnull(TaskCancelled,0)=1 OR isnull(TaskRejected,0)=1)", ID)) > 0
    End Function

    ''' <summary>Kolik clenu tymu svou cast dokoncilo; uzavreny ukol je hotov na 100 %.</summary>
    Public Shared Function TaskInfo(ByVal ID As Integer) As TaskRealizationInfo
        Dim r As New TaskRealizationInfo
        r.TeamCount = CInt(Hodnota("SELECT count(*) FROM PROJECT_Items_Team WHERE IDTaskItem=@ID", ID))
        r.TeamFinished = CInt(Hodnota("SELECT count(*) FROM PROJECT_Items_Team WHERE IDTaskItem=@ID AND Finished is not null", ID))
        If IsClosed(ID) Then
            r.PercentFinished = 100
        ElseIf r.TeamCount > 0 Then
            r.PercentFinished = CInt(Math.Floor(r.TeamFinished * 100 / r.TeamCount))
        End If
        Return r
    End Function

    ''' <summary>
    ''' Zapise zmenu ukolu prihlasenym uzivatelem (IDUserChanged, ChangedDate). S Changed=False
    ''' nezapise nic.
    ''' </summary>
    Public Shared Sub UpdateStatusByUser(ByVal ID As Integer, ByVal Changed As Boolean)
        If Not Changed Then Exit Sub
        Dim cm As New SqlCommand("UPDATE PROJECT_Items SET IDUserChanged=@IDUser, ChangedDate=GetDate() WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@IDUser", CurrentConnection.mdCurrent.User.ID)
            cm.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
