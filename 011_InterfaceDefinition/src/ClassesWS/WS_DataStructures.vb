' Declares the contracts that the service operations return, all serializable through
' DataContractSerializer. Most classes pair a Value payload, typed for one operation, with a
' Status of type wsResponse, and are built in one step by a constructor that stores both arguments
' as given. Payloads come either from other namespaces of the program or from the small contact,
' country, partner-type and delivery records declared here, which nest inside their list
' responses. Every member is a public field marked DataMember, so field names become element names
' on the wire and renaming a field changes the contract. CalendarEvent is the only class with
' logic of its own.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace ClassesWS

#Region " Generalized "

#End Region

#Region " Public Classes "

#Region " TecDoc Tree "

    ''' <summary>
    ''' Value is the list of tree nodes and Status is the outcome. The constructor copies both
    ''' references unchecked, so a caller reporting a failure can pass Nothing as Value and the
    ''' response still serializes.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocTree

        <DataMember> Public Value As List(Of RALMETEC.TecDocTreeNode)
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As List(Of RALMETEC.TecDocTreeNode), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

#End Region

#Region " Favorites "

    ''' <summary>
    ''' There is no Value member, only Status, so everything this operation reports back has to
    ''' travel inside wsResponse.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocFavorites

        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal s As wsResponse)
            Me.Status = s
        End Sub
    End Class

#End Region

#Region " Manufacturers Models Engines "

    ''' <summary>
    ''' Like the model and engine responses below, this only pairs the payload with Status. The
    ''' constructor neither validates the list nor relates it to the status.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocManufacturersList

        <DataMember> Public Value As RALMETEC.ManufacturersList
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.ManufacturersList, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    <DataContract()> Public Class wsResponseTecDocModelsList

        <DataMember> Public Value As RALMETEC.ModelGroupsList
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.ModelGroupsList, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' A separate contract from the earlier models response with its own payload type, so the two
    ''' can change independently without altering each other's wire shape.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocModelsList2

        <DataMember> Public Value As RALMETEC.ModelsList
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.ModelsList, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    <DataContract()> Public Class wsResponseTecDocEnginesList

        <DataMember> Public Value As RALMETEC.TecDocEngineGroupsList
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.TecDocEngineGroupsList, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Same shape as the engine groups response above but with a different payload type. Clients
    ''' must pick the class that matches the operation they call.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocEnginesList2

        <DataMember> Public Value As RALMETEC.TecDocEnginesList2
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.TecDocEnginesList2, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' The field initializer builds an empty list, but the constructor immediately replaces it with
    ''' v, so Value is Nothing whenever v is Nothing. DataContractSerializer skips initializers when
    ''' it creates objects, so a missing Value also deserializes as Nothing rather than as an empty
    ''' list.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocButtons

        <DataMember> Public Value As New List(Of Integer)
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As List(Of Integer), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

#End Region

#Region " Sortiment Groups Sortiment SortimentSelector"

    ''' <summary>
    ''' As in the buttons response, the New initializer on Value is overwritten by the constructor
    ''' and skipped on deserialization. Callers cannot rely on Value being non-null.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocGroups

        <DataMember> Public Value As New RALMETEC.TecDocSortimentGroups
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.TecDocSortimentGroups, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    <DataContract()> Public Class wsResponseTecDocGroupsGrouped

        <DataMember> Public Value As New RALMETEC.TecDocSortimentGroupsGrouped
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.TecDocSortimentGroupsGrouped, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Same initializer-then-overwrite pattern as the responses above. The grouped variant below
    ''' differs only in its payload type.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocArticleSelectorList

        <DataMember> Public Value As New RALMETEC.TecDocArticleSelectorListNew
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.TecDocArticleSelectorListNew, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    <DataContract()> Public Class wsResponseTecDocArticleSelectorListGrouped

        <DataMember> Public Value As New RALMETEC.TecDocArticleSelectorListNewGrouped
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.TecDocArticleSelectorListNewGrouped, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

#End Region

#Region " TecDoc and WebCatalog "

    ''' <summary>
    ''' Both result responses in this region follow the same pattern: Value is whatever object the
    ''' caller passes, including Nothing, despite the New initializer.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocResult

        <DataMember> Public Value As New RALMETEC.TecDocResult
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.TecDocResult, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    <DataContract()> Public Class wsResponseWebCatalogResult

        <DataMember> Public Value As New RALMETEC.WebCatalogResult
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.WebCatalogResult, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    ''' <summary>
    ''' A third result contract whose payload type extends the idea of the plain result with more
    ''' marks. Its wire shape is independent of wsResponseWebCatalogResult.
    ''' </summary>
    <DataContract()> Public Class wsResponseWebCatalogResultIncShowOtherMarks

        <DataMember> Public Value As New RALMETEC.WebCatalogResultIncShowOtherMarks
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.WebCatalogResultIncShowOtherMarks, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

#End Region

#Region " Preference brands "

    ''' <summary>
    ''' Value holds the whole brand preference configuration as passed in. The add and remove
    ''' responses below return only a Boolean, not the updated configuration.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocFavoriteBrandsList

        <DataMember> Public Value As New RALMETEC.BrandPreferenceConfiguration
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETEC.BrandPreferenceConfiguration, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Value and Status are independent fields and the constructor does not tie them together, so a
    ''' False Value carries no reason. Any detail has to come from Status.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocFavoriteBrandAdd

        <DataMember> Public Value As Boolean
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As Boolean, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Mirrors the add response: the Boolean reports the outcome, and the constructor stores it
    ''' unchanged.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocFavoriteBrandRemove

        <DataMember> Public Value As Boolean
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As Boolean, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

#End Region

#Region " TecDoc Params "

    ''' <summary>
    ''' Value is the list of technical items as passed. No initializer is present, so an unset or
    ''' missing list is Nothing.
    ''' </summary>
    <DataContract()> Public Class wsResponseTecDocParams

        <DataMember> Public Value As List(Of RALMETEC.TechnicalItem)
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As List(Of RALMETEC.TechnicalItem), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

#End Region

#End Region ' Public Classes

#Region " Private Classes "

    ''' <summary>
    ''' Value is a plain String stored as given. Its content and format are whatever the producing
    ''' operation puts there, because nothing here encodes or checks it.
    ''' </summary>
    <DataContract()> Public Class wsResponseImage

        <DataMember> Public Value As String
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As String, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

#Region " Invoices "

    ''' <summary>
    ''' Wraps a whole invoice list from the information namespace. The delivery-notes response below
    ''' follows the same pattern with its own list type.
    ''' </summary>
    <DataContract()> Public Class wsExportInvoicesResponse

        <DataMember> Public Value As RALMETECInformation.InvoiceList
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETECInformation.InvoiceList, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    <DataContract()> Public Class wsExportDeliveryNotesResponse

        <DataMember> Public Value As RALMETECInformation.DeliveryNoteList
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETECInformation.DeliveryNoteList, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

#End Region

#Region " Exhange Order "
    ''' <summary>
    ''' The plain and the numbered order request responses carry different payload types from the
    ''' exchange orders namespace. Each is a separate contract.
    ''' </summary>
    <DataContract()> Public Class wsExchangeOrderRequestResponse

        <DataMember> Public Value As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    <DataContract()> Public Class wsExchangeOrderRequestResponse3

        <DataMember> Public Value As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse3
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse3, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    ''' <summary>
    ''' The three validation responses differ only in payload type: the plain, second and
    ''' suppliers-and-prices validation objects. Each is passed through unchanged.
    ''' </summary>
    <DataContract()> Public Class wsExchangeOrderItemsValidation

        <DataMember> Public Value As WSExchange.WSExchangeOrders.OrderItemsValidation
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As WSExchange.WSExchangeOrders.OrderItemsValidation, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    <DataContract()> Public Class wsExchangeOrderItemsValidation2

        <DataMember> Public Value As WSExchange.WSExchangeOrders.OrderItemsValidation2
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As WSExchange.WSExchangeOrders.OrderItemsValidation2, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    <DataContract()> Public Class wsExchangeOrderItemsValidationWithSuppliersAndPrices

        <DataMember> Public Value As WSExchange.WSExchangeOrders.OrderItemsValidationWithSuppliersAndPrices
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As WSExchange.WSExchangeOrders.OrderItemsValidationWithSuppliersAndPrices, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    ''' <summary>
    ''' Returns a single delivery note. The plural response below returns only a list of integers.
    ''' </summary>
    <DataContract()> Public Class wsExchangeOrderToDeliveryNoteRequestResponse

        <DataMember> Public Value As RALMETECInformation.DeliveryNote
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As RALMETECInformation.DeliveryNote, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    ''' <summary>
    ''' Value is a bare List(Of Integer) with no initializer. It is Nothing unless the caller passes
    ''' a list, and an empty list is distinct from Nothing on the wire.
    ''' </summary>
    <DataContract()> Public Class wsExchangeOrdersToDeliveryNotesRequestResponse

        <DataMember> Public Value As List(Of Integer)
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As List(Of Integer), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    ''' <summary>
    ''' Same shape as the delivery-notes list response: a List(Of Integer) and a status, stored
    ''' without checks.
    ''' </summary>
    <DataContract()> Public Class wsExchangeGetPricesRequestResponse

        <DataMember> Public Value As List(Of Integer)
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As List(Of Integer), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
#End Region
#Region " User Account & Contact "
    ''' <summary>
    ''' The first login response returns a Boolean. The numbered variant below returns an Integer
    ''' instead, so the two are not interchangeable for clients.
    ''' </summary>
    <DataContract()> Public Class wsUserLoginResponse

        <DataMember> Public Value As Boolean
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As Boolean, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    <DataContract()> Public Class wsUserLoginResponse2

        <DataMember> Public Value As Integer
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As Integer, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    ''' <summary>
    ''' Differs from wsContactInfoShort by the extra IsSeatOwner field and by naming the branch flag
    ''' IsBranch instead of IsItBranch. Because data member names come from field names, the two
    ''' classes put different element names on the wire. The initializers apply only to objects
    ''' built in code. DataContractSerializer runs neither constructor nor initializers, so a
    ''' missing member deserializes as 0, False or Nothing, not as -1 or an empty string.
    ''' </summary>
    <DataContract()> Public Class wsContactInfoShort3

        <DataMember> Public ID As Integer = -1
        <DataMember> Public IsBranch As Boolean = False
        <DataMember> Public IsSeatOwner As Boolean = False
        <DataMember> Public Name As String = String.Empty
        <DataMember> Public ICO As String = String.Empty
        <DataMember> Public City As String = String.Empty
        <DataMember> Public Street As String = String.Empty
        <DataMember> Public Zip As String = String.Empty
        <DataMember> Public Country As String = String.Empty

        ''' <summary>
        ''' VB names are case-insensitive, so each parameter here hides the field of the same name.
        ''' The Me. qualifier is what makes each assignment reach the field; without it the
        ''' parameter would be assigned to itself and the field would keep its initializer value.
        ''' </summary>
        Public Sub New(ByVal id As Integer,
        ByVal isBranch As Boolean,
        ByVal isSeatOwner As Boolean,
        ByVal name As String,
        ByVal ico As String,
        ByVal city As String,
        ByVal street As String,
        ByVal zip As String,
        ByVal country As String)
            Me.ID = id
            Me.IsBranch = isBranch
            Me.IsSeatOwner = isSeatOwner
            Me.Name = name
            Me.ICO = ico
            Me.City = city
            Me.Street = street
            Me.Zip = zip
            Me.Country = country
        End Sub
    End Class
    ''' <summary>
    ''' Value is a list of the extended short contact records. The constructor stores it as given,
    ''' Nothing included.
    ''' </summary>
    <DataContract()> Public Class wsContactsListResponse3

        <DataMember> Public Value As List(Of wsContactInfoShort3)
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As List(Of wsContactInfoShort3), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    ''' <remarks>Sometimes we do not know which parameters will be necessary to fill-in.</remarks>
    <DataContract()> Public Class wsContactInfoShort

        ''' <summary>
        ''' As in wsContactInfoShort3, the -1 and empty-string defaults hold only for instances
        ''' created in code. The constructor sets every field from its arguments anyway.
        ''' </summary>
        <DataMember> Public ID As Integer = -1
        <DataMember> Public IsItBranch As Boolean = False
        <DataMember> Public Name As String = String.Empty
        <DataMember> Public ICO As String = String.Empty
        <DataMember> Public City As String = String.Empty
        <DataMember> Public Street As String = String.Empty
        <DataMember> Public Zip As String = String.Empty
        <DataMember> Public Country As String = String.Empty

        Public Sub New(ByVal id As Integer,
        ByVal isItBranch As Boolean,
        ByVal name As String,
        ByVal ico As String,
        ByVal city As String,
        ByVal street As String,
        ByVal zip As String,
        ByVal country As String)
            Me.ID = id
            Me.IsItBranch = isItBranch
            Me.Name = name
            Me.ICO = ico
            Me.City = city
            Me.Street = street
            Me.Zip = zip
            Me.Country = country
        End Sub
    End Class
    ''' <summary>
    ''' List response for the older short contact record. Clients of this contract see IsItBranch,
    ''' not IsBranch.
    ''' </summary>
    <DataContract()> Public Class wsContactsListResponse

        <DataMember> Public Value As List(Of wsContactInfoShort)
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As List(Of wsContactInfoShort), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    ''' <remarks>Sometimes we do not know which parameters will be necessary to fill-in.</remarks>
    <DataContract()> Public Class wsContactInfo

        ''' <summary>
        ''' This class has no constructor, so only the implicit parameterless one exists. New runs
        ''' the initializers, leaving ID at -1, the strings empty and EMails and Phones as empty
        ''' lists ready for Add. A deserialized instance gets Nothing for any absent list.
        ''' </summary>
        <DataMember> Public ID As Integer = -1
        <DataMember> Public Name As String = String.Empty
        <DataMember> Public City As String = String.Empty
        <DataMember> Public Street As String = String.Empty
        <DataMember> Public Zip As String = String.Empty
        <DataMember> Public Country As String = String.Empty
        <DataMember> Public Note1 As String = String.Empty
        <DataMember> Public Note2 As String = String.Empty
        <DataMember> Public EMails As List(Of String) = New List(Of String)()
        <DataMember> Public Phones As List(Of String) = New List(Of String)()

    End Class
    ''' <summary>
    ''' Wraps a single wsContactInfo. Value may be Nothing because the constructor does not check
    ''' it.
    ''' </summary>
    <DataContract()> Public Class wsContactInfoResponse

        <DataMember> Public Value As wsContactInfo
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As wsContactInfo, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
#End Region

#Region " Meeting and Partners"
    ''' <summary>
    ''' Boolean outcome plus status for adding a meeting, stored without checks like the other
    ''' Boolean responses.
    ''' </summary>
    <DataContract()> Public Class wsMeetingAddResponse

        <DataMember> Public Value As Boolean
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As Boolean, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    ''' <summary>
    ''' ID defaults to -1 and Name to empty only when the class is built in code. The constructor
    ''' overwrites both.
    ''' </summary>
    <DataContract()> Public Class wsCountry

        <DataMember> Public ID As Integer = -1
        <DataMember> Public Name As String = String.Empty

        Public Sub New(ByVal id As Integer, ByVal name As String)
            Me.ID = id
            Me.Name = name
        End Sub
    End Class
    ''' <summary>
    ''' Unlike the surrounding classes, CalendarEvent has no DataContract attribute and its fields
    ''' carry no DataMember. It is a plain class with public fields, and checkEndTime is its only
    ''' behaviour.
    ''' </summary>
    Public Class CalendarEvent
        Public Id As Long
        ''' <summary>Eventtext</summary>
        Public Title As String
        ''' <summary>Beschreibung</summary>
        Public Description As String
        ''' <summary>DatumZeitVon para TermIN</summary>
        Public Start As DateTime
        ''' <summary>DatumZeitBis para TermIN</summary>
        Public [End] As DateTime
        ''' <summary>AreaID</summary>
        Public workRoomID As Long

        ''' <summary>
        ''' [End] = Nothing compares End with DateTime's default value, midnight on 1 January 0001.
        ''' So an End never assigned, or set to that exact value, becomes Start plus two hours: for
        ''' Start 14:30, End becomes 16:30 on the same day. Any other End is kept, even one earlier
        ''' than Start. Start is read at call time, so set it first; with Start also unset, End
        ''' becomes 02:00 on 1 January 0001.
        ''' </summary>
        Public Sub checkEndTime()
            If [End] = Nothing Then
                [End] = Start.AddHours(2)
            End If
        End Sub
    End Class
    ''' <summary>
    ''' Nests wsCountry records in the list. The constructor stores the list reference as passed.
    ''' </summary>
    <DataContract()> Public Class wsCountryListResponse

        <DataMember> Public Value As List(Of wsCountry)
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As List(Of wsCountry), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Same ID and Name shape as wsCountry and wsDelivery, with the same -1 and empty defaults that
    ''' the constructor overwrites.
    ''' </summary>
    <DataContract()> Public Class wsPartnerType

        <DataMember> Public ID As Integer = -1
        <DataMember> Public Name As String = String.Empty

        Public Sub New(ByVal id As Integer, ByVal name As String)
            Me.ID = id
            Me.Name = name
        End Sub
    End Class
    ''' <summary>
    ''' Value carries only strings, so the ID and Name pairs of wsPartnerType do not travel in this
    ''' response and clients get names without identifiers.
    ''' </summary>
    <DataContract()> Public Class wsPartnerTypeListResponse

        ''' <summary>
        ''' Changed the type of Value from List(Of wsPartnerType) to List(Of String). 
        ''' for purposes of bug #84
        ''' </summary>
        <DataMember> Public Value As List(Of String)
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As List(Of String), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

#End Region

#Region "Delivery"

    ''' <summary>
    ''' A delivery option record with an ID and a Name, built only through its two-argument
    ''' constructor.
    ''' </summary>
    <DataContract()> Public Class wsDelivery

        <DataMember> Public ID As Integer = -1
        <DataMember> Public Name As String = String.Empty

        Public Sub New(ByVal id As Integer, ByVal name As String)
            Me.ID = id
            Me.Name = name
        End Sub
    End Class
    ''' <summary>
    ''' Nests wsDelivery records. As elsewhere, a Nothing list is stored and serialized as Nothing.
    ''' </summary>
    <DataContract()> Public Class wsDeliveryListResponse

        <DataMember> Public Value As List(Of wsDelivery)
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As List(Of wsDelivery), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub

    End Class

#End Region

#Region " Registration Add "
    ''' <summary>
    ''' The step 1 and step 2 responses have identical shapes but are separate contracts. Nothing
    ''' here links them or enforces that step 1 precedes step 2.
    ''' </summary>
    <DataContract()> Public Class wsRegistrationAddStep1Response

        <DataMember> Public Value As Boolean
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As Boolean, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
    <DataContract()> Public Class wsRegistrationAddStep2Response

        <DataMember> Public Value As Boolean
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As Boolean, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
#End Region

#Region " Project Tasks "
    ''' <summary>
    ''' Value is a list of wsProjectTaskAttachment records, stored as passed with no initializer, so
    ''' it is Nothing when none is given.
    ''' </summary>
    <DataContract()> Public Class wsProjectTaskAttachmentsResponse

        <DataMember> Public Value As List(Of wsProjectTaskAttachment)
        <DataMember> Public Status As wsResponse

        Public Sub New(ByVal v As List(Of wsProjectTaskAttachment), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class
#End Region

#End Region ' Private Classes

End Namespace
