' Defines the data contracts for CRM items sent by the service. wsCRM carries one item's title,
' note, creator, dates, coordinates and address, and wsCRMResponse wraps a list of them with a
' wsResponse status. Only members marked DataMember are serialized, each under its property name,
' so renaming a property changes the contract that clients see.
Imports System.Runtime.Serialization

Namespace ClassesWS

    <DataContract()> Public Class wsCRM
        <DataMember()> Public Property itemID() As Integer = -1
        <DataMember()> Public Property itemTitle() As String = ""
        <DataMember()> Public Property itemNote() As String = ""
        <DataMember()> Public Property itemUserCreateID() As Integer = -1
        <DataMember()> Public Property itemUserCreateName() As String = ""
        ''' <summary>
        ''' These dates have no initializer, but the constructor always sets them, so the caller's
        ''' value goes out as passed, including DateTime.MinValue.
        ''' </summary>
        <DataMember()> Public Property itemDateCreated() As DateTime
        <DataMember()> Public Property itemDateEnd() As DateTime
        <DataMember()> Public Property itemLatitude() As Double = 0.0
        <DataMember()> Public Property itemLongitude() As Double = 0.0
        <DataMember()> Public Property itemAdress() As String = ""

        ''' <summary>
        ''' Each argument overwrites the matching initializer, so the -1 and empty-string defaults
        ''' never survive construction here.
        ''' </summary>
        Sub New(ByVal item_id As Integer, ByVal item_title As String, ByVal item_note As String, _
                ByVal item_user_create_id As Integer, ByVal item_user_create_name As String, _
                ByVal item_date_created As DateTime, ByVal item_date_end As DateTime, _
                ByVal item_latitude As Double, ByVal item_longitude As Double, ByVal item_adress As String)
            itemID = item_id
            itemTitle = item_title
            itemNote = item_note

            itemUserCreateID = item_user_create_id
            itemUserCreateName = item_user_create_name

            itemDateCreated = item_date_created
            itemDateEnd = item_date_end

            itemLatitude = item_latitude
            itemLongitude = item_longitude

            itemAdress = item_adress
        End Sub
    End Class

    <DataContract()> Public Class wsCRMResponse
        <DataMember()> Public Value As List(Of wsCRM)
        <DataMember()> Public Status As wsResponse

        Sub New(ByVal v As List(Of wsCRM), ByVal s As wsResponse)
            ' The list is stored by reference as given; a Nothing argument is kept and serialized
            ' as a nil list rather than an empty one.
            Value = v
            Status = s
        End Sub
    End Class

End Namespace
