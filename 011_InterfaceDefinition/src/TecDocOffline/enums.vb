' Language, car type and response status codes, with their own numbering.
Imports System.Runtime.Serialization

Namespace TecDocOffline
    ''' <summary>
    ''' CZ is 18 and PL is 19 here, but 0 and 1 in Enums.Languages and TecDocLanguages, so values
    ''' cannot be cast between them.
    ''' </summary>
    Public Enum Languages
        <DataMember()> CZ = 18
        <DataMember()> PL = 19
    End Enum

    Public Enum CarType
        <DataMember()> Personal = 1
        <DataMember()> Truck = 2
    End Enum

    ''' <summary>
    ''' Same values as Alrerex.ReponseStatus.
    ''' </summary>
    Public Enum ReponseStatus As Integer
        <DataMember()> _NA = -1
        <DataMember()> OK = 1
        <DataMember()> ServiceNotActivated = 4
        <DataMember()> SeviceAccessNotAllowed = 5
        <DataMember()> SeviceAccessNotActive = 6
        <DataMember()> IncorrectPartnerLogin = 7
        <DataMember()> ServiceError = 9
    End Enum
End Namespace
