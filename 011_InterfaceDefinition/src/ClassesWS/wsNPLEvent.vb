' Describes one event for WCF transfer. It holds the owning user, the relation with its high user,
' low user and partner and their names, and the event's own name, type, note, place, phone and
' notification text. It also carries integer completed, canceled and showed markers, six event
' timestamps and a task group. Each field the constructor sets is also a DataMember.
' DataContractSerializer orders members alphabetically by default rather than in declaration
' order.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNPLEvent

        ''' <summary>
        ''' Takes thirty positional arguments. Here tdate_created comes before id_task, while the
        ''' fields declare IDTask first, so callers must follow the parameter order and not the
        ''' field order. Swapping two neighbouring DateTime or String arguments compiles silently.
        ''' </summary>
        Sub New(ByVal id_event As Integer, ByVal id_user As Integer, ByVal user_name As String, ByVal id_relation As Integer, ByVal id_highuser As Integer, ByVal id_lowuser As Integer, ByVal id_partner As Integer, ByVal highuser_name As String, ByVal lowuser_name As String, ByVal partner_name As String, _
                ByVal name As String, ByVal type As Integer, ByVal note As String, ByVal place As String, ByVal phone As String, ByVal notif As String, ByVal completed As Integer, ByVal canceled As Integer, ByVal showed As Integer, _
                ByVal date_created As DateTime, ByVal date_changed As DateTime, ByVal date_start As DateTime, ByVal date_end As DateTime, ByVal date_finished As DateTime, ByVal date_canceled As DateTime, ByVal tdate_created As DateTime, ByVal id_task As Integer, ByVal tstate As Integer, ByVal tisread As Integer, ByVal tnote As String)

            ' Assignments follow the parameter order except that IDTask is set before
            ' TDateCreated; this order has no effect because each line writes a different field.
            IDEvent = id_event
            IDUser = id_user
            UserName = user_name
            IDRelation = id_relation
            IDHighUser = id_highuser
            IDLowUser = id_lowuser
            IDPartner = id_partner
            HighUserName = highuser_name
            LowUserName = lowuser_name
            PartnerName = partner_name
            Me.Name = name
            Me.Type = type
            Me.Note = note
            Me.Place = place
            Me.Phone = phone
            ' The notif parameter lands in Notification, the only field whose name differs from
            ' its parameter by more than underscores and case.
            Notification = notif
            Me.Completed = completed
            Me.Canceled = canceled
            Me.Showed = showed
            DateCreated = date_created
            DateChanged = date_changed
            DateStart = date_start
            DateEnd = date_end
            DateFinished = date_finished
            DateCanceled = date_canceled
            IDTask = id_task
            TDateCreated = tdate_created
            Me.TState = tstate
            Me.TisRead = tisread
            Me.TNote = tnote
        End Sub
        ''' <summary>
        ''' IDEvent has no initializer, unlike the members that follow, so it reads 0 rather than -1
        ''' before the constructor sets it.
        ''' </summary>
        <DataMember()> _
        Public IDEvent As Integer
        <DataMember()> _
        Public IDUser As Integer = -1
        <DataMember()> _
        Public UserName As String = ""
        <DataMember()> _
        Public IDRelation As Integer = -1
        <DataMember()> _
         Public IDHighUser As Integer = -1
        <DataMember()> _
         Public IDLowUser As Integer = -1
        <DataMember()> _
         Public IDPartner As Integer = -1
        <DataMember()> _
         Public HighUserName As String = ""
        <DataMember()> _
        Public LowUserName As String = ""
        <DataMember()> _
        Public PartnerName As String = ""
        <DataMember()> _
        Public Name As String = ""
        <DataMember()> _
          Public Type As Integer = -1
        <DataMember()> _
        Public Note As String = ""
        <DataMember()> _
        Public Place As String = ""
        <DataMember()> _
        Public Phone As String = ""
        <DataMember()> _
        Public Notification As String = ""
        ''' <summary>
        ''' Completed, Canceled and Showed are Integers rather than Booleans, so they can hold more
        ''' than two values, and the -1 initializer is one of them.
        ''' </summary>
        <DataMember()> _
        Public Completed As Integer = -1
        <DataMember()> _
        Public Canceled As Integer = -1
        <DataMember()> _
        Public Showed As Integer = -1
        ''' <summary>
        ''' New DateTime equals DateTime.MinValue. DateTime is a value type, so these timestamps are
        ''' never Nothing, and an unset time shows up as MinValue.
        ''' </summary>
        <DataMember()> _
        Public DateCreated As DateTime = New DateTime
        <DataMember()> _
        Public DateChanged As DateTime = New DateTime
        <DataMember()> _
        Public DateStart As DateTime = New DateTime
        <DataMember()> _
        Public DateEnd As DateTime = New DateTime
        <DataMember()> _
        Public DateFinished As DateTime = New DateTime
        <DataMember()> _
        Public DateCanceled As DateTime = New DateTime
        ''' <summary>
        ''' IDTask and the T-prefixed members form a separate group, filled from the last five
        ''' constructor arguments.
        ''' </summary>
        <DataMember()> _
        Public IDTask As Integer = -1
        <DataMember()> _
        Public TDateCreated As DateTime = New DateTime
        <DataMember()> _
        Public TState As Integer = -1
        <DataMember()> _
        Public TisRead As Integer = -1
        <DataMember()> _
        Public TNote As String = ""
    End Class

End Namespace
