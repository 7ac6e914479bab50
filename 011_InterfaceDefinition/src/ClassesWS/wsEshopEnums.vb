' Enums for order items, unavailable-item handling and service replies. The order enums use -1 for
' not set and jump to 9 for their last states. wsReponseStatus collects reply codes from several
' services in one range of integers.
Imports System.Runtime.Serialization

Namespace ClassesWS

#Region "wsOrders"

    Public Enum wsOrderItemAvailability
        <DataMember()> _NA = -1
        <DataMember()> AvailableNow = 1
        <DataMember()> AvailableLater = 2
        <DataMember()> NotAvailable = 9
    End Enum

    Public Enum wsOrderItemVerification As Integer
        <DataMember()> _NA = -1
        <DataMember()> OK = 1
        <DataMember()> UnknownProductCode = 2
        <DataMember()> KnownMoreItems = 9
        <DataMember()> ArchivedItem = 10
    End Enum


    Public Enum wsOrderRequestNotAvailableItemsDecision
        <DataMember()> _NA = -1 '//pokud je zadano, tak reload!
        <DataMember()> SaveNotAvailableAndWait = 1
        <DataMember()> SkipNotAvailable = 2
    End Enum

    ''' <summary>
    ''' Codes fall into ranges. The range 1 to 17 holds login and partner checks. The ranges 101 to
    ''' 103 and 110 to 113 hold method and EDI replies, and 710 to 716 hold access results. The
    ''' range 801 and 802 holds versions, and 900 and up holds failures. Member order is not value
    ''' order, so a new code has to be checked against every range.
    ''' </summary>
    Public Enum wsReponseStatus As Integer
        <DataMember()> _NA = -1
        <DataMember()> OK = 1
        <DataMember()> ServiceNotActivated = 4
        <DataMember()> SeviceAccessNotAllowed = 5
        <DataMember()> SeviceAccessNotActive = 6
        <DataMember()> IncorrectPartnerLogin = 7
        <DataMember()> NoRightsForExport = 8
        <DataMember()> NoRightsForImport = 9
        ''' <summary>
        ''' Members without a value count on from the one before. NoRightsForImport is 9, so
        ''' IncorrectIC is 10, up to UserAlreadyExists_Updated at 17. Inserting a member here
        ''' renumbers all that follow it.
        ''' </summary>
        <DataMember()> IncorrectIC
        <DataMember()> IncorrectCountry
        <DataMember()> PartnerAlreadyExists
        <DataMember()> IncorrectEMail
        <DataMember()> SubscriberNameIsEmpty
        <DataMember()> SubscriberSurnameIsEmpty
        <DataMember()> SubscriberNameAlreadyExists
        <DataMember()> UserAlreadyExists_Updated
        <DataMember()> ServiceError = 900
        <DataMember()> NotSupportedByConnector = 901
        <DataMember()> UserDoesNotExist = 996
        <DataMember()> NotAllowed = 997
        <DataMember()> NotRegistered = 998
        <DataMember()> SQLEmptyResponse = 999

        <DataMember()> LowAppVersion = 801
        <DataMember()> LowWebVersion = 802
        <DataMember()> MethodAuthenticationFailed = 101
        <DataMember()> RelationAlreadyExists_SetActive = 102
        <DataMember()> RelationAlreadyExists_AlreadyActive = 103

        ''' <summary>Success as 023's EDI automater reads it: the same OK that the Web2WS service returns and the EDI import reads.</summary>
        <DataMember()> SUCCESS = OK
        ''' <summary>
        ''' SUCCESS equals OK, so the value 1 has two names, and turning 1 back into text may give
        ''' either name. FAILED takes 3, which no other member uses.
        ''' </summary>
        <DataMember()> FAILED = 3
        <DataMember()> WrongCredentials = 710
        ''' <summary>
        ''' These names differ from SeviceAccessNotAllowed (5) and SeviceAccessNotActive (6) by one
        ''' letter, so the spelling picks which code is sent.
        ''' </summary>
        <DataMember()> ServiceAccessNotAllowed = 711
        <DataMember()> ServiceNotSupported = 712
        <DataMember()> UnspecifiedError = 713
        <DataMember()> ServiceNotAllowed = 714
        <DataMember()> ServiceAccessNotActive = 715
        <DataMember()> SERVICENOTCONFIGURED = 716
        ''' <summary>Odpovedi EDI sluzby dodavatele pri stahovani dokladu (import EDI 023).</summary>
        <DataMember()> NeniNastavenExterniWebServisSDodavatelem = 110
        <DataMember()> ChybaLogin = 111
        <DataMember()> NemaPravoNaImportToHotoTypuDokladu = 112
        <DataMember()> Exception = 113
    End Enum
#End Region
End Namespace
