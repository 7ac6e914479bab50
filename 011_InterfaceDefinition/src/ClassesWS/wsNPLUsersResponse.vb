' Returns a list of wsNPLUser records with a wsResponse status. The list member is named Users
' rather than Value, so clients read it under that name.
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNPLUsersResponse

        Sub New(ByVal users As List(Of wsNPLUser), ByVal s As wsResponse)
            Me.Users = users
            Status = s
        End Sub
        <DataMember()> _
        Public Users As List(Of wsNPLUser)
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
