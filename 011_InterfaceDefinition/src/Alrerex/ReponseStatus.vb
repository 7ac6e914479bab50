' Status codes a service call returns, with -1 as not set and 1 as success; the codes 2, 3 and 8
' have no name here.
Imports System.Runtime.Serialization

Namespace Alrerex

    ''' <summary>
    ''' Error nebudou. Nedavat taky u OK
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum ReponseStatus
        <DataMember()> _NA = -1
        <DataMember()> OK = 1
        <DataMember()> ServiceNotActivated = 4
        <DataMember()> SeviceAccessNotAllowed = 5
        <DataMember()> SeviceAccessNotActive = 6
        <DataMember()> IncorrectPartnerLogin = 7
        <DataMember()> ServiceError = 9
    End Enum
End Namespace
