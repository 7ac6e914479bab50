' Defines the data contracts for tasks, project tasks and their comments and attachments, and
' calendar events, plus response wrappers that pair each payload with a status. Every type is a
' plain holder whose constructor stores its arguments without checks, converting only wsTask's
' event flag, so callers must supply all values in parameter order. Two status styles coexist: the
' project-task responses carry a wsResponse object, while the task, task-detail and event
' responses carry a Boolean that starts False. wsProjectTaskDetailResponse alone returns a single
' object instead of a list.
Imports System.Runtime.Serialization

Namespace ClassesWS

    ''' <summary>
    ''' One comment on a project task. The commenting user travels as both ID and name, but the
    ''' partner side travels only as PartnerID and PartnerUserID, with no partner name in the
    ''' contract.
    ''' </summary>
    <DataContract()> Public Class wsProjectTaskComment
        ''' <summary>
        ''' The -1 and empty-string defaults apply only to objects built in code.
        ''' DataContractSerializer creates instances without running constructors or field
        ''' initializers, so members missing from incoming data come back as 0, Nothing or MinValue.
        ''' </summary>
        <DataMember()> Public ID As Integer = -1
        <DataMember()> Public UserID As Integer = -1
        <DataMember()> Public UserName As String = ""
        <DataMember()> Public PartnerID As Integer = -1
        <DataMember()> Public PartnerUserID As Integer = -1
        <DataMember()> Public DateCreated As DateTime
        ''' <summary>
        ''' This is an Integer defaulting to -1, not a Boolean. The constructor passes the caller's
        ''' value through unchanged, so whatever coding the caller uses reaches the client as is.
        ''' </summary>
        <DataMember()> Public WaitForPartner As Integer = -1
        <DataMember()> Public Comment As String = ""

        ''' <summary>
        ''' The arguments map one to one onto the fields in declaration order. There is no
        ''' parameterless constructor, so code creating a comment must supply all eight values.
        ''' </summary>
        Sub New(ByVal id As Integer, ByVal id_user As Integer, ByVal user_name As String, ByVal id_partner As Integer, ByVal id_partneruser As Integer, ByVal dateCreated As DateTime, ByVal waitForPartner As Integer, ByVal comment As String)
            Me.ID = id
            UserID = id_user
            UserName = user_name
            PartnerID = id_partner
            PartnerUserID = id_partneruser
            Me.DateCreated = dateCreated
            Me.WaitForPartner = waitForPartner
            Me.Comment = comment
        End Sub
    End Class

    <DataContract()> Public Class wsProjectTaskCommentsResponse
        <DataMember()> Public Value As List(Of wsProjectTaskComment)
        <DataMember()> Public Status As wsResponse

        Sub New(ByVal v As List(Of wsProjectTaskComment), ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Metadata for one attached file, with four lifecycle dates and, optionally, the file content
    ''' itself.
    ''' </summary>
    <DataContract()> Public Class wsProjectTaskAttachment
        <DataMember()> Public ID As Integer = -1
        <DataMember()> Public UserID As Integer = -1
        <DataMember()> Public UserName As String = ""
        <DataMember()> Public Name As String = ""
        <DataMember()> Public Note As String = ""
        ''' <summary>
        ''' These members are non-nullable DateTime values. A date that does not apply therefore
        ''' still has to be sent as some value, such as this New DateTime default, which equals
        ''' DateTime.MinValue.
        ''' </summary>
        <DataMember()> Public DateInserted As New DateTime
        <DataMember()> Public DateRead As New DateTime
        <DataMember()> Public DateUpdated As New DateTime
        <DataMember()> Public DateDeleted As New DateTime
        ''' <summary>
        ''' Size is a Double defaulting to 0, and the constructor applies no conversion, so its unit
        ''' is whatever the caller supplies.
        ''' </summary>
        <DataMember()> Public Size As Double = 0
        <DataMember()> Public Extension As String = ""
        ''' <summary>
        ''' File holds the raw bytes and may stay Nothing. When present, the array is serialized
        ''' inline with the rest of the record, so a large file enlarges every response that
        ''' includes the attachment.
        ''' </summary>
        <DataMember()> Public File As Byte() = Nothing

        Sub New(ByVal id As Integer, ByVal id_user As Integer, ByVal user_name As String, ByVal name As String, ByVal note As String, ByVal date_inserted As DateTime, ByVal date_read As DateTime, ByVal date_updated As DateTime, ByVal date_deleted As DateTime, ByVal size As Double, ByVal extension As String, ByVal file As Byte())
            Me.ID = id
            UserID = id_user
            UserName = user_name
            Me.Name = name
            Me.Note = note
            DateInserted = date_inserted
            DateRead = date_read
            DateUpdated = date_updated
            DateDeleted = date_deleted
            Me.Size = size
            Me.Extension = extension
            ' This assigns the array reference, so the attachment shares the caller's buffer.
            ' Changes made to that array before serialization appear in the content that is sent.
            Me.File = file
        End Sub
    End Class

    ''' <summary>
    ''' Full view of one project task: its identity, the partner and supervisor each as both ID and
    ''' name, its classification, and its planned, actual, cancelled and rejected milestones.
    ''' </summary>
    <DataContract()> Public Class wsProjectTaskDetail
        <DataMember()> Public TaskID As Integer = -1
        <DataMember()> Public TaskName As String = ""
        <DataMember()> Public PartnerID As Integer = -1
        <DataMember()> Public Partner As String = ""
        <DataMember()> Public Priority As Integer = 0
        <DataMember()> Public Description As String = ""
        <DataMember()> Public TaskGroup As String = ""
        <DataMember()> Public TaskType As String = ""
        <DataMember()> Public SupervisorID As Integer = -1
        <DataMember()> Public Supervisor As String = ""
        <DataMember()> Public Country As String = ""
        <DataMember()> Public CreatedDate As New DateTime()
        <DataMember()> Public ChangedDate As New DateTime()
        ''' <summary>
        ''' The planned start, planned finish and PlannedHours are held independently. Nothing here
        ''' checks that the finish follows the start or that the hours fit the span.
        ''' </summary>
        <DataMember()> Public DatePlanned_Start As New DateTime()
        <DataMember()> Public DatePlanned_Finish As New DateTime()
        <DataMember()> Public PlannedHours As Double = 0
        <DataMember()> Public DateStarted As New DateTime()
        <DataMember()> Public DateFinished As New DateTime()
        <DataMember()> Public DateCancelled As New DateTime()
        <DataMember()> Public CancelledReason As String = ""
        <DataMember()> Public DateRejected As New DateTime()
        <DataMember()> Public RejectedReason As String = ""

        ''' <summary>
        ''' The constructor takes twenty-two positional arguments, with runs of the same type side
        ''' by side, such as the two DateTime values created and changed. Swapping two of them still
        ''' compiles, so check call sites against this order whenever it changes.
        ''' </summary>
        Sub New(ByVal task_id As Integer, ByVal task_name As String, ByVal partner_id As Integer, ByVal partner As String, ByVal priority As Integer, ByVal description As String, ByVal task_group As String, _
                ByVal task_type As String, ByVal supervisor_id As Integer, ByVal supervisor As String, ByVal country As String, _
                ByVal date_created As DateTime, ByVal date_changed As DateTime, _
                ByVal date_plannedstart As DateTime, ByVal date_plannedfinish As DateTime, _
                ByVal planned_hours As Double, _
                ByVal date_started As DateTime, ByVal date_finished As DateTime, _
                ByVal date_cancelled As DateTime, ByVal cancelledreason As String, _
                ByVal date_rejected As DateTime, ByVal rejectedreason As String)
            TaskID = task_id
            TaskName = task_name
            PartnerID = partner_id
            Me.Partner = partner
            Me.Priority = priority
            Me.Description = description
            TaskGroup = task_group
            TaskType = task_type
            SupervisorID = supervisor_id
            Me.Supervisor = supervisor
            Me.Country = country
            CreatedDate = date_created
            ChangedDate = date_changed
            DatePlanned_Start = date_plannedstart
            DatePlanned_Finish = date_plannedfinish
            PlannedHours = planned_hours
            DateStarted = date_started
            DateFinished = date_finished
            DateCancelled = date_cancelled
            Me.CancelledReason = cancelledreason
            DateRejected = date_rejected
            Me.RejectedReason = rejectedreason
        End Sub
    End Class

    ''' <summary>
    ''' Compact task entry for lists. It can also stand for an event through IsEvent and EventDate.
    ''' </summary>
    <DataContract()> Public Class wsTask
        <DataMember()> Public Property TaskID() As Integer = -1
        <DataMember()> Public Property TaskName() As String = ""
        <DataMember()> Public Property Date_finish() As DateTime
        <DataMember()> Public Property TaskPriority() As Integer = 0
        ''' <summary>
        ''' This is exposed as an Integer while the constructor accepts a Boolean, so clients see 0
        ''' or 1 rather than true or false. A value set directly on the property is not limited to
        ''' those two.
        ''' </summary>
        <DataMember()> Public Property IsEvent() As Integer = 0
        <DataMember()> Public Property EventDate() As DateTime
        <DataMember()> Public Property TaskGroup() As String = ""
        <DataMember()> Public Property Description() As String = ""

        Sub New(ByVal task_id As Integer, ByVal task_name As String, ByVal date_finish As DateTime, ByVal task_priority As Integer, ByVal is_event As Boolean, ByVal event_date As DateTime, ByVal task_group As String, ByVal description As String)
            Me.TaskID = task_id
            Me.TaskName = task_name
            Me.Date_finish = date_finish
            Me.TaskPriority = task_priority
            ' An event arrives as IsEvent = 1, otherwise 0.
            Me.IsEvent = If(is_event, 1, 0)
            ' EventDate is stored even when is_event is False, so a non-event still carries
            ' whatever date the caller passed.
            Me.EventDate = event_date
            ' Description and TaskGroup are assigned in the reverse of their parameter order. The
            ' mapping is by name, so the order of these two lines has no effect.
            Me.Description = description
            Me.TaskGroup = task_group
        End Sub
    End Class

    ''' <summary>
    ''' Detailed task record with no TaskID member, so the task it describes is identified outside
    ''' this object.
    ''' </summary>
    <DataContract()> Public Class wsTaskDetail
        <DataMember()> Public Property TaskName() As String = ""
        <DataMember()> Public Property TaskGroup() As String = ""
        <DataMember()> Public Property IDpartner() As Integer = -1
        <DataMember()> Public Property Date_finish() As DateTime
        <DataMember()> Public Property Date_deadline() As DateTime
        <DataMember()> Public Property TaskDescription() As String = ""
        <DataMember()> Public Property IDUserCreated() As Integer = -1
        ''' <summary>
        ''' Priority defaults to -1 here but to 0 in wsTask and wsProjectTaskDetail; the constructor
        ''' overwrites it in every case.
        ''' </summary>
        <DataMember()> Public Property Priority() As Integer = -1

        Sub New(ByVal task_name As String, ByVal task_group As String, ByVal id_partner As Integer, ByVal date_finish As DateTime, ByVal date_deadline As DateTime, ByVal task_description As String, ByVal id_usercreated As Integer, ByVal priority As Integer)
            TaskName = task_name
            TaskGroup = task_group
            IDpartner = id_partner
            Me.Date_finish = date_finish
            Me.Date_deadline = date_deadline
            TaskDescription = task_description
            IDUserCreated = id_usercreated
            Me.Priority = priority
        End Sub
    End Class

    ''' <summary>
    ''' Status is a plain Boolean defaulting to False rather than a wsResponse, so this response
    ''' carries nothing beyond success or failure.
    ''' </summary>
    <DataContract()> Public Class wsTasksResponse
        <DataMember()> Public Value As List(Of wsTask)
        <DataMember()> Public Status As Boolean = False

        Sub New(ByVal v As List(Of wsTask), ByVal s As Boolean)
            Value = v
            Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Detailed event record that names the event, partner and group, and holds the creating and
    ''' assigned user IDs, but has no EventID member.
    ''' </summary>
    <DataContract()> Public Class wsEventDetail
        <DataMember()> Public Property EventName() As String = ""
        <DataMember()> Public Property EventDesc() As String = ""
        <DataMember()> Public Property PartnerName() As String = ""
        <DataMember()> Public Property GroupName() As String = ""
        <DataMember()> Public Property Date_start() As DateTime
        <DataMember()> Public Property Date_finish() As DateTime
        <DataMember()> Public Property IDUserCreated() As Integer = -1
        <DataMember()> Public Property IDUserAssigned() As Integer = -1

        Sub New(ByVal event_name As String, ByVal event_desc As String, ByVal partner_name As String, ByVal group_name As String, ByVal date_start As DateTime, ByVal date_finish As DateTime, ByVal id_user_created As Integer, ByVal id_user_assigned As Integer)
            EventName = event_name
            EventDesc = event_desc
            PartnerName = partner_name
            GroupName = group_name
            Me.Date_start = date_start
            Me.Date_finish = date_finish
            IDUserCreated = id_user_created
            IDUserAssigned = id_user_assigned
        End Sub
    End Class

    ''' <summary>
    ''' Event list entry. Unlike wsEventDetail, it carries an EventID but no partner name or user
    ''' IDs.
    ''' </summary>
    <DataContract()> Public Class wsEvent
        <DataMember()> Public Property EventID() As Integer = -1
        <DataMember()> Public Property EventName() As String = ""
        <DataMember()> Public Property Date_start() As DateTime
        <DataMember()> Public Property Date_finish() As DateTime
        <DataMember()> Public Property GroupName() As String = ""
        <DataMember()> Public Property EventDesc() As String = ""

        ''' <summary>
        ''' Start and finish are stored as given, with no check that the start comes first.
        ''' </summary>
        Sub New(ByVal event_id As Integer, ByVal event_name As String, ByVal date_start As DateTime, ByVal date_finish As DateTime, ByVal group_name As String, ByVal event_desc As String)
            EventID = event_id
            EventName = event_name
            Me.Date_start = date_start
            Me.Date_finish = date_finish
            GroupName = group_name
            EventDesc = event_desc
        End Sub
    End Class

    ''' <summary>
    ''' Boolean status defaulting to False, as in wsTasksResponse.
    ''' </summary>
    <DataContract()> Public Class wsEventsResponse
        <DataMember()> Public Value As List(Of wsEvent)
        <DataMember()> Public Status As Boolean = False

        Sub New(ByVal v As List(Of wsEvent), ByVal s As Boolean)
            Value = v
            Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Wraps task details in a list with a Boolean status, whereas wsProjectTaskDetailResponse
    ''' wraps a single detail with a wsResponse.
    ''' </summary>
    <DataContract()> Public Class wsTaskDetailResponse
        <DataMember()> Public Value As List(Of wsTaskDetail)
        <DataMember()> Public Status As Boolean = False

        Sub New(ByVal v As List(Of wsTaskDetail), ByVal s As Boolean)
            Value = v
            Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Holds one wsProjectTaskDetail rather than a list. It is stored as given, so a Nothing
    ''' argument is serialized as a nil value.
    ''' </summary>
    <DataContract()> Public Class wsProjectTaskDetailResponse
        <DataMember()> Public Value As wsProjectTaskDetail
        <DataMember()> Public Status As wsResponse

        Sub New(ByVal v As wsProjectTaskDetail, ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
    End Class

End Namespace
