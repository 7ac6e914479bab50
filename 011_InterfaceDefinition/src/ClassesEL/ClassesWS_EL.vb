' Lists the status codes a service response can report, from OK = 1 through access and rights
' failures up to NotSupportedByConnector = 900, with _NA = -1 below all of them.
Imports System
Imports System.Runtime.Serialization


Namespace ClassesEL

    ''' <summary>
    ''' A variable of this type that is never assigned holds 0, which matches no member. Neither _NA
    ''' nor OK is the default value.
    ''' </summary>
    Public Enum ReponseStatus
        <DataMember()> _NA = -1
        <DataMember()> OK = 1
        <DataMember()> ServiceNotActivated = 4
        <DataMember()> SeviceAccessNotAllowed = 5
        <DataMember()> SeviceAccessNotActive = 6
        <DataMember()> IncorrectPartnerLogin = 7
        <DataMember()> NoRightsForExport = 8
        <DataMember()> NoRightsForImport = 9
        <DataMember()> ServiceError = 99
        <DataMember()> NotSupportedByConnector = 900
    End Enum

    ''' <summary>
    ''' Uses the same member names as ReponseStatus and, like it, has no member with value 0, so an
    ''' unassigned value is none of the listed statuses.
    ''' </summary>
    Public Enum elReponseStatus
        <DataMember()> _NA = -1
        <DataMember()> OK = 1
        <DataMember()> ServiceNotActivated = 4
        <DataMember()> SeviceAccessNotAllowed = 5
        <DataMember()> SeviceAccessNotActive = 6
        <DataMember()> IncorrectPartnerLogin = 7
        <DataMember()> NoRightsForExport = 8
        <DataMember()> NoRightsForImport = 9
        <DataMember()> ServiceError = 9
        <DataMember()> NotSupportedByConnector = 900
    End Enum


End Namespace
