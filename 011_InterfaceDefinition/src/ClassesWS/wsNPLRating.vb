' Carries one rating attached to an event for WCF transfer, holding its integer Value, free Text,
' the event's ID and name, and creation and change timestamps.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNPLRating

        ''' <summary>
        ''' The parameters list id_event before event_name while the body assigns EventName first,
        ''' which has no effect because each line writes a separate field. IDRating has no
        ''' initializer, so it is 0 before construction.
        ''' </summary>
        Sub New(ByVal id_rating As Integer, ByVal id_event As Integer, ByVal event_name As String, ByVal value As Integer, ByVal text As String, ByVal date_created As DateTime, ByVal date_changed As DateTime)
            IDRating = id_rating
            EventName = event_name
            IDEvent = id_event
            Me.Value = value
            Me.Text = text
            DateCreated = date_created
            DateChanged = date_changed
        End Sub
        <DataMember()> _
        Public IDRating As Integer
        <DataMember()> _
        Public IDEvent As Integer = -1
        <DataMember()> _
        Public EventName As String = ""
        <DataMember()> _
        Public Value As Integer = -1
        <DataMember()> _
        Public Text As String = ""
        <DataMember()> _
        Public DateCreated As DateTime = New DateTime
        <DataMember()> _
        Public DateChanged As DateTime = New DateTime
    End Class

End Namespace
