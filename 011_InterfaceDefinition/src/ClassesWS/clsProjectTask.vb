' Defines the summary row for a project task, which names the partner as a string rather than an
' ID. It also defines the response that carries a list of these rows plus a wsResponse status.
Imports System.Runtime.Serialization

Namespace ClassesWS

    <DataContract()> Public Class wsProjectTask
        <DataMember()> Public TaskID As Integer = -1
        <DataMember()> Public TaskName As String = ""
        <DataMember()> Public Partner As String = ""
        ''' <summary>
        ''' Priority defaults to 0 rather than -1, but the constructor always overwrites it with the
        ''' caller's value.
        ''' </summary>
        <DataMember()> Public Priority As Integer = 0
        <DataMember()> Public Description As String = ""

        Sub New(ByVal task_id As Integer, ByVal task_name As String, ByVal partner As String, ByVal priority As Integer, ByVal description As String)
            TaskID = task_id
            TaskName = task_name
            Me.Partner = partner
            Me.Priority = priority
            Me.Description = description
        End Sub
    End Class

    <DataContract()> Public Class wsProjectTasksResponse
        <DataMember()> Public Value As List(Of wsProjectTask)
        <DataMember()> Public Status As wsResponse

        Sub New(ByVal v As List(Of wsProjectTask), ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
    End Class

End Namespace
