' Carries a wsReponseStatus value and an error text; each wrapper class in these files embeds one
' as its Status member.
Imports System.Runtime.Serialization

Namespace ClassesWS   
    <DataContract()> _
   Public Class wsResponse
        ''' <summary>
        ''' The parameters share the field names, so Me. is needed to reach the fields.
        ''' </summary>
        Sub New(ByVal Status As wsReponseStatus, ByVal ErrText As String)
            Me.Status = Status
            Me.ErrText = ErrText
        End Sub
        <DataMember()> _
        Public Status As wsReponseStatus = wsReponseStatus._NA
        <DataMember()> _
        Public ErrText As String = ""
    End Class

End Namespace
