Imports System.Runtime.Serialization

Namespace ClassesM

    ''' <summary>
    ''' Error nebudou. Nedavat taky u OK
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum mReponseStatus As Integer
        ''' <summary>
        ''' ServiceError is 99 here, 900 in wsReponseStatus and 9 in Alrerex.ReponseStatus, so
        ''' codes cannot be cast between these enums.
        ''' </summary>
        <DataMember()> _NA = -1
        <DataMember()> OK = 1
        <DataMember()> ServiceNotActivated = 4
        <DataMember()> SeviceAccessNotAllowed = 5
        <DataMember()> SeviceAccessNotActive = 6
        <DataMember()> IncorrectPartnerLogin = 7
        <DataMember()> NoRightsForExport = 8
        <DataMember()> NoRightsForImport = 9
        <DataMember()> IncorrectData = 10
        <DataMember()> ServiceError = 99
        <DataMember()> NotSupportedByConnector = 900

    End Enum
End Namespace
