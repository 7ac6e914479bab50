' Forwards every operation of the TecdocToCat service contract to a remote endpoint through a WCF
' channel, so callers can use the contract like an ordinary object. The class keeps no data of its
' own. Each constructor only tells ClientBase which endpoint, binding and address to use. Each
' operation hands its argument, unchanged, to MyBase.Channel and returns whatever the channel
' returns. All operations on one instance share that instance's channel, which is created when
' Channel is first read. Callers construct the client, call operations in any order, then Close
' it, or Abort it once its channel has faulted.
Namespace TecDoc
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these one-line forwarders, so stepping into
    ''' a call does not stop here; break in the caller instead. Because the class implements
    ''' TecdocToCat, any code typed against the interface can take this client or a test double
    ''' without change. The GeneratedCode attribute marks the class as produced by the ServiceModel
    ''' tooling from the contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TecdocToCatClient
        Inherits System.ServiceModel.ClientBase(Of IxleZa._7.Client.TecDoc.TecdocToCat)
        Implements IxleZa._7.Client.TecDoc.TecdocToCat
        
        ''' <summary>
        ''' ClientBase looks in the application configuration for the client endpoint whose contract
        ''' is TecdocToCat. If there is no such endpoint, or more than one, construction throws
        ''' InvalidOperationException; use the named overload when several endpoints exist.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name must equal the name attribute of a client endpoint element in configuration.
        ''' Binding, behaviors and address all come from that element, and an unknown name throws
        ''' InvalidOperationException.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Binding and behaviors still come from the named configuration endpoint, but the string
        ''' replaces its configured address. The string is turned into an EndpointAddress, so it has
        ''' to be a well-formed absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, except the caller supplies a ready EndpointAddress. That
        ''' object can carry identity or headers that a plain URI string cannot.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads no configuration at all: binding and address are taken entirely from code. Size
        ''' limits such as MaxReceivedMessageSize are set on this binding. A reply larger than the
        ''' limit raises a communication exception at the call, so list-style operations may need
        ''' the limit raised.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' getLoad and getTarget are the two operations here that take no argument. The Integer is
        ''' returned directly rather than inside a response object, so there is no extra field to
        ''' check on the result.
        ''' </summary>
        Public Function getLoad() As Integer Implements IxleZa._7.Client.TecDoc.TecdocToCat.getLoad
            ' The first read of Channel creates the channel, and ClientBase opens it automatically
            ' if Open was not called. Calls after Close or Abort throw ObjectDisposedException.
            ' After a faulted channel they throw CommunicationObjectFaultedException, and the only
            ' way back is to Abort and build a new client.
            Return MyBase.Channel.getLoad
        End Function
        
        ''' <summary>
        ''' The request/response operations all follow this shape. in0 goes to the service as is,
        ''' with no check for Nothing and no copying. The response object is handed back exactly as
        ''' the channel built it, and no exception is caught or wrapped.
        ''' </summary>
        Public Function getLanguages(ByVal in0 As IxleZa._7.Client.TecDoc.LanguagesRequest) As IxleZa._7.Client.TecDoc.LanguagesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getLanguages
            ' The call is synchronous: the thread waits until the reply arrives or the binding's
            ' SendTimeout (one minute by default) expires. Calling from a UI thread therefore
            ' freezes the UI for that whole time.
            Return MyBase.Channel.getLanguages(in0)
        End Function
        
        ''' <summary>
        ''' Service-side errors arrive as FaultException, transport problems as
        ''' CommunicationException, and expiry as TimeoutException. All of them pass straight
        ''' through to the caller.
        ''' </summary>
        Public Function getCountries(ByVal in0 As IxleZa._7.Client.TecDoc.CountriesRequest) As IxleZa._7.Client.TecDoc.CountriesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCountries
            Return MyBase.Channel.getCountries(in0)
        End Function
        
        ''' <summary>
        ''' There is no cache on the client, so repeated calls with equal requests each make a
        ''' separate round trip to the service.
        ''' </summary>
        Public Function getCountryGroups(ByVal in0 As IxleZa._7.Client.TecDoc.CountryGroupsRequest) As IxleZa._7.Client.TecDoc.CountryGroupsResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCountryGroups
            Return MyBase.Channel.getCountryGroups(in0)
        End Function
        
        Public Function getKeyValuesForTraderMode(ByVal in0 As IxleZa._7.Client.TecDoc.KeyValuesForTraderModeRequest) As IxleZa._7.Client.TecDoc.KeyValuesForTraderModeResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getKeyValuesForTraderMode
            Return MyBase.Channel.getKeyValuesForTraderMode(in0)
        End Function
        
        ''' <summary>
        ''' The request type is the unnumbered CriteriaRequest, while the response is
        ''' Criteria2Response. Version suffixes on request and response types need not match, so
        ''' pick types from each signature, not from the method name.
        ''' </summary>
        Public Function getCriteria2(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaRequest) As IxleZa._7.Client.TecDoc.Criteria2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteria2
            Return MyBase.Channel.getCriteria2(in0)
        End Function
        
        ''' <summary>
        ''' Like every method here, this one relies only on the shared channel. Nothing ties it to
        ''' an earlier or later call on the client.
        ''' </summary>
        Public Function getBrandsForAssortment(ByVal in0 As IxleZa._7.Client.TecDoc.BrandsForAssortmentRequest) As IxleZa._7.Client.TecDoc.BrandsForAssortmentResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getBrandsForAssortment
            Return MyBase.Channel.getBrandsForAssortment(in0)
        End Function
        
        ''' <summary>
        ''' getManufacturerInfosById and getManufacturerInfosById2 are separate operations with
        ''' separate request and response types. Nothing in the client converts one into the other,
        ''' so moving between them means mapping fields by hand.
        ''' </summary>
        Public Function getManufacturerInfosById(ByVal in0 As IxleZa._7.Client.TecDoc.ManufacturerInfosByIdRequest) As IxleZa._7.Client.TecDoc.ManufacturerInfosByIdResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getManufacturerInfosById
            Return MyBase.Channel.getManufacturerInfosById(in0)
        End Function
        
        Public Function getManufacturerInfosById2(ByVal in0 As IxleZa._7.Client.TecDoc.ManufacturerInfosById2Request) As IxleZa._7.Client.TecDoc.ManufacturerInfosById2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getManufacturerInfosById2
            Return MyBase.Channel.getManufacturerInfosById2(in0)
        End Function
        
        ''' <summary>
        ''' The 2 and 3 variants of getVehicleManufacturers are distinct contract operations. The
        ''' client does not fall back from one to the other if a call fails.
        ''' </summary>
        Public Function getVehicleManufacturers2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleManufacturers2Request) As IxleZa._7.Client.TecDoc.VehicleManufacturers2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleManufacturers2
            Return MyBase.Channel.getVehicleManufacturers2(in0)
        End Function
        
        Public Function getVehicleManufacturers3(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleManufacturers3Request) As IxleZa._7.Client.TecDoc.VehicleManufacturers3Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleManufacturers3
            Return MyBase.Channel.getVehicleManufacturers3(in0)
        End Function
        
        ''' <summary>
        ''' Same pattern as the manufacturer pair: getVehicleModels2 and getVehicleModels3 each have
        ''' their own request and response types.
        ''' </summary>
        Public Function getVehicleModels2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleModels2Request) As IxleZa._7.Client.TecDoc.VehicleModels2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleModels2
            Return MyBase.Channel.getVehicleModels2(in0)
        End Function
        
        Public Function getVehicleModels3(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleModels3Request) As IxleZa._7.Client.TecDoc.VehicleModels3Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleModels3
            Return MyBase.Channel.getVehicleModels3(in0)
        End Function
        
        ''' <summary>
        ''' getAxisConfigurations, getConstructionTypes and getFuelTypes each take their own
        ''' dedicated request type. Passing a request meant for another operation will not compile.
        ''' </summary>
        Public Function getAxisConfigurations(ByVal in0 As IxleZa._7.Client.TecDoc.AxisConfigurationsRequest) As IxleZa._7.Client.TecDoc.AxisConfigurationsResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxisConfigurations
            Return MyBase.Channel.getAxisConfigurations(in0)
        End Function
        
        Public Function getConstructionTypes(ByVal in0 As IxleZa._7.Client.TecDoc.ConstructionTypesRequest) As IxleZa._7.Client.TecDoc.ConstructionTypesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getConstructionTypes
            Return MyBase.Channel.getConstructionTypes(in0)
        End Function
        
        Public Function getFuelTypes(ByVal in0 As IxleZa._7.Client.TecDoc.FuelTypesRequest) As IxleZa._7.Client.TecDoc.FuelTypesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getFuelTypes
            Return MyBase.Channel.getFuelTypes(in0)
        End Function
        
        ''' <summary>
        ''' The unsuffixed and 2 variants of getVehicleIdsByCarTypeManuIdTerm use different request
        ''' and response types. Code written for one does not take the other's result.
        ''' </summary>
        Public Function getVehicleIdsByCarTypeManuIdTerm(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdTermRequest) As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdTermResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleIdsByCarTypeManuIdTerm
            Return MyBase.Channel.getVehicleIdsByCarTypeManuIdTerm(in0)
        End Function
        
        Public Function getVehicleIdsByCarTypeManuIdTerm2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdTerm2Request) As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdTerm2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleIdsByCarTypeManuIdTerm2
            Return MyBase.Channel.getVehicleIdsByCarTypeManuIdTerm2(in0)
        End Function
        
        ''' <summary>
        ''' getVehicleIdsByCarTypeManuIdModelIdCriteria2 and 3 form another numbered pair with no
        ''' shared types.
        ''' </summary>
        Public Function getVehicleIdsByCarTypeManuIdModelIdCriteria2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdModelIdCriteria2Request) As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdModelIdCriteria2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleIdsByCarTypeManuIdModelIdCriteria2
            Return MyBase.Channel.getVehicleIdsByCarTypeManuIdModelIdCriteria2(in0)
        End Function
        
        Public Function getVehicleIdsByCarTypeManuIdModelIdCriteria3(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdModelIdCriteria3Request) As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdModelIdCriteria3Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleIdsByCarTypeManuIdModelIdCriteria3
            Return MyBase.Channel.getVehicleIdsByCarTypeManuIdModelIdCriteria3(in0)
        End Function
        
        ''' <summary>
        ''' VehicleSimplifiedSelection2Request is accepted by both getVehicleSimplifiedSelection2
        ''' and getVehicleSimplifiedSelection3. One request object built once can be sent to both,
        ''' giving back a VehicleSimplifiedSelection2Response and a
        ''' VehicleSimplifiedSelection3Response.
        ''' </summary>
        Public Function getVehicleSimplifiedSelection2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelection2Request) As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelection2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleSimplifiedSelection2
            Return MyBase.Channel.getVehicleSimplifiedSelection2(in0)
        End Function
        
        ''' <summary>
        ''' The parameter type is the 2 request, not a 3 request; see the note on
        ''' getVehicleSimplifiedSelection2.
        ''' </summary>
        Public Function getVehicleSimplifiedSelection3(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelection2Request) As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelection3Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleSimplifiedSelection3
            Return MyBase.Channel.getVehicleSimplifiedSelection3(in0)
        End Function
        
        ''' <summary>
        ''' Variant 4 takes the unnumbered VehicleSimplifiedSelectionRequest. So the three
        ''' simplified-selection operations use two request types: 2 and 3 share one, and 4 has its
        ''' own.
        ''' </summary>
        Public Function getVehicleSimplifiedSelection4(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelectionRequest) As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelection4Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleSimplifiedSelection4
            Return MyBase.Channel.getVehicleSimplifiedSelection4(in0)
        End Function
        
        Public Function getVehicleIdsByKTypeNumber(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByKTypeNumberRequest) As IxleZa._7.Client.TecDoc.VehicleIdsByKTypeNumberResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleIdsByKTypeNumber
            Return MyBase.Channel.getVehicleIdsByKTypeNumber(in0)
        End Function
        
        ''' <summary>
        ''' getVehicleIdsByMotor and getVehicleIdsByMotor2 keep separate request and response types.
        ''' </summary>
        Public Function getVehicleIdsByMotor(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByMotorRequest) As IxleZa._7.Client.TecDoc.VehicleIdsByMotorResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleIdsByMotor
            Return MyBase.Channel.getVehicleIdsByMotor(in0)
        End Function
        
        Public Function getVehicleIdsByMotor2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByMotor2Request) As IxleZa._7.Client.TecDoc.VehicleIdsByMotor2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleIdsByMotor2
            Return MyBase.Channel.getVehicleIdsByMotor2(in0)
        End Function
        
        Public Function getVehicleIdsByMark(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByMarkRequest) As IxleZa._7.Client.TecDoc.VehicleIdsByMarkResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleIdsByMark
            Return MyBase.Channel.getVehicleIdsByMark(in0)
        End Function
        
        ''' <summary>
        ''' The vendor-id pair follows the same rule: the unsuffixed and 2 variants do not share
        ''' types.
        ''' </summary>
        Public Function getVehicleIdsByVendorId(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByVendorIdRequest) As IxleZa._7.Client.TecDoc.VehicleIdsByVendorIdResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleIdsByVendorId
            Return MyBase.Channel.getVehicleIdsByVendorId(in0)
        End Function
        
        Public Function getVehicleIdsByVendorId2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByVendorId2Request) As IxleZa._7.Client.TecDoc.VehicleIdsByVendorId2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleIdsByVendorId2
            Return MyBase.Channel.getVehicleIdsByVendorId2(in0)
        End Function
        
        ''' <summary>
        ''' The operation is numbered 3, but its parameter is VehicleIdsByKeyNumberPlates2Request.
        ''' Its response type carries the 3.
        ''' </summary>
        Public Function getVehicleIdsByKeyNumberPlates3(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByKeyNumberPlates2Request) As IxleZa._7.Client.TecDoc.VehicleIdsByKeyNumberPlates3Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleIdsByKeyNumberPlates3
            Return MyBase.Channel.getVehicleIdsByKeyNumberPlates3(in0)
        End Function
        
        ''' <summary>
        ''' getVehicleByIds and getVehicleByIdsStringList both return VehicleByIdsResponse, so one
        ''' handler can process the result of either. Only the request type differs.
        ''' </summary>
        Public Function getVehicleByIds(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleByIdsRequest) As IxleZa._7.Client.TecDoc.VehicleByIdsResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleByIds
            Return MyBase.Channel.getVehicleByIds(in0)
        End Function
        
        Public Function getVehicleByIdsStringList(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleByIdsStringListRequest) As IxleZa._7.Client.TecDoc.VehicleByIdsResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleByIdsStringList
            Return MyBase.Channel.getVehicleByIdsStringList(in0)
        End Function
        
        ''' <summary>
        ''' getVehicleByIds2, getVehicleByIds2StringList and getVehicleByIds2Single all return
        ''' VehicleByIds2Response. The three differ only in the request type they accept.
        ''' </summary>
        Public Function getVehicleByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleByIds2Request) As IxleZa._7.Client.TecDoc.VehicleByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleByIds2
            Return MyBase.Channel.getVehicleByIds2(in0)
        End Function
        
        Public Function getVehicleByIds2StringList(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleByIds2StringListRequest) As IxleZa._7.Client.TecDoc.VehicleByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleByIds2StringList
            Return MyBase.Channel.getVehicleByIds2StringList(in0)
        End Function
        
        Public Function getVehicleByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleByIds2SingleRequest) As IxleZa._7.Client.TecDoc.VehicleByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVehicleByIds2Single
            Return MyBase.Channel.getVehicleByIds2Single(in0)
        End Function
        
        ''' <summary>
        ''' From here the axle operations repeat the vehicle layout: lookup lists, id searches, then
        ''' ByIds, StringList and Single variants with shared response types.
        ''' </summary>
        Public Function getAxlesManufacturers2(ByVal in0 As IxleZa._7.Client.TecDoc.AxlesManufacturers2Request) As IxleZa._7.Client.TecDoc.AxlesManufacturers2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxlesManufacturers2
            Return MyBase.Channel.getAxlesManufacturers2(in0)
        End Function
        
        Public Function getAxleModels(ByVal in0 As IxleZa._7.Client.TecDoc.AxleModelsRequest) As IxleZa._7.Client.TecDoc.AxleModelsResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleModels
            Return MyBase.Channel.getAxleModels(in0)
        End Function
        
        Public Function getAxleBrakeSizes(ByVal in0 As IxleZa._7.Client.TecDoc.AxleBrakeSizesRequest) As IxleZa._7.Client.TecDoc.AxleBrakeSizesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleBrakeSizes
            Return MyBase.Channel.getAxleBrakeSizes(in0)
        End Function
        
        Public Function getAxleStyles(ByVal in0 As IxleZa._7.Client.TecDoc.AxleStylesRequest) As IxleZa._7.Client.TecDoc.AxleStylesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleStyles
            Return MyBase.Channel.getAxleStyles(in0)
        End Function
        
        Public Function getAxleTypes(ByVal in0 As IxleZa._7.Client.TecDoc.AxleTypesRequest) As IxleZa._7.Client.TecDoc.AxleTypesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleTypes
            Return MyBase.Channel.getAxleTypes(in0)
        End Function
        
        ''' <summary>
        ''' getAxleIdByTypeManCriteria2 and 3 are a numbered pair with separate request and response
        ''' types.
        ''' </summary>
        Public Function getAxleIdByTypeManCriteria2(ByVal in0 As IxleZa._7.Client.TecDoc.AxleIdByTypeManCriteria2Request) As IxleZa._7.Client.TecDoc.AxleIdByTypeManCriteria2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleIdByTypeManCriteria2
            Return MyBase.Channel.getAxleIdByTypeManCriteria2(in0)
        End Function
        
        Public Function getAxleIdByTypeManCriteria3(ByVal in0 As IxleZa._7.Client.TecDoc.AxleIdByTypeManCriteria3Request) As IxleZa._7.Client.TecDoc.AxleIdByTypeManCriteria3Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleIdByTypeManCriteria3
            Return MyBase.Channel.getAxleIdByTypeManCriteria3(in0)
        End Function
        
        Public Function getAxleKeyNumbers(ByVal in0 As IxleZa._7.Client.TecDoc.AxleKeyNumbersRequest) As IxleZa._7.Client.TecDoc.AxleKeyNumbersResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleKeyNumbers
            Return MyBase.Channel.getAxleKeyNumbers(in0)
        End Function
        
        Public Function getAxleIdByKeyNumber(ByVal in0 As IxleZa._7.Client.TecDoc.AxleIdByKeyNumberRequest) As IxleZa._7.Client.TecDoc.AxleIdByKeyNumberResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleIdByKeyNumber
            Return MyBase.Channel.getAxleIdByKeyNumber(in0)
        End Function
        
        ''' <summary>
        ''' getAxleByIds and getAxleByIdsStringList share AxleByIdsResponse, and all three
        ''' AxleByIds2 variants share AxleByIds2Response.
        ''' </summary>
        Public Function getAxleByIds(ByVal in0 As IxleZa._7.Client.TecDoc.AxleByIdsRequest) As IxleZa._7.Client.TecDoc.AxleByIdsResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleByIds
            Return MyBase.Channel.getAxleByIds(in0)
        End Function
        
        Public Function getAxleByIdsStringList(ByVal in0 As IxleZa._7.Client.TecDoc.AxleByIdsStringListRequest) As IxleZa._7.Client.TecDoc.AxleByIdsResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleByIdsStringList
            Return MyBase.Channel.getAxleByIdsStringList(in0)
        End Function
        
        Public Function getAxleByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.AxleByIds2Request) As IxleZa._7.Client.TecDoc.AxleByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleByIds2
            Return MyBase.Channel.getAxleByIds2(in0)
        End Function
        
        Public Function getAxleByIds2StringList(ByVal in0 As IxleZa._7.Client.TecDoc.AxleByIds2StringListRequest) As IxleZa._7.Client.TecDoc.AxleByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleByIds2StringList
            Return MyBase.Channel.getAxleByIds2StringList(in0)
        End Function
        
        Public Function getAxleByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.AxleByIds2SingleRequest) As IxleZa._7.Client.TecDoc.AxleByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAxleByIds2Single
            Return MyBase.Channel.getAxleByIds2Single(in0)
        End Function
        
        ''' <summary>
        ''' The motor operations follow the same layout again. The MotorByIds, StringList and Single
        ''' variants below share MotorByIdsResponse or MotorByIds2Response in the same way as the
        ''' vehicle and axle groups.
        ''' </summary>
        Public Function getMotorManufacturers2(ByVal in0 As IxleZa._7.Client.TecDoc.MotorManufacturers2Request) As IxleZa._7.Client.TecDoc.MotorManufacturers2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getMotorManufacturers2
            Return MyBase.Channel.getMotorManufacturers2(in0)
        End Function
        
        Public Function getMotorIdsByManuIdCriteria(ByVal in0 As IxleZa._7.Client.TecDoc.MotorIdsByManuIdCriteriaRequest) As IxleZa._7.Client.TecDoc.MotorIdsByManuIdCriteriaResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getMotorIdsByManuIdCriteria
            Return MyBase.Channel.getMotorIdsByManuIdCriteria(in0)
        End Function
        
        Public Function getMotorIdsByManuIdCriteria2(ByVal in0 As IxleZa._7.Client.TecDoc.MotorIdsByManuIdCriteria2Request) As IxleZa._7.Client.TecDoc.MotorIdsByManuIdCriteria2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getMotorIdsByManuIdCriteria2
            Return MyBase.Channel.getMotorIdsByManuIdCriteria2(in0)
        End Function
        
        Public Function getMotorsByCarTypeManuIdTerm(ByVal in0 As IxleZa._7.Client.TecDoc.MotorsByCarTypeManuIdTermRequest) As IxleZa._7.Client.TecDoc.MotorsByCarTypeManuIdTermResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getMotorsByCarTypeManuIdTerm
            Return MyBase.Channel.getMotorsByCarTypeManuIdTerm(in0)
        End Function
        
        Public Function getMotorsByCarTypeManuIdTerm2(ByVal in0 As IxleZa._7.Client.TecDoc.MotorsByCarTypeManuIdTerm2Request) As IxleZa._7.Client.TecDoc.MotorsByCarTypeManuIdTerm2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getMotorsByCarTypeManuIdTerm2
            Return MyBase.Channel.getMotorsByCarTypeManuIdTerm2(in0)
        End Function
        
        ''' <summary>
        ''' Unlike its neighbours, this one has no numbered sibling. It takes and returns its own
        ''' dedicated types.
        ''' </summary>
        Public Function getEngineIdsByTecDocEngineNo(ByVal in0 As IxleZa._7.Client.TecDoc.EngineIdsByTecDocEngineNoRequest) As IxleZa._7.Client.TecDoc.EngineIdsByTecDocEngineNoResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getEngineIdsByTecDocEngineNo
            Return MyBase.Channel.getEngineIdsByTecDocEngineNo(in0)
        End Function
        
        ''' <summary>
        ''' getMotorByIds and getMotorByIdsStringList both produce MotorByIdsResponse.
        ''' </summary>
        Public Function getMotorByIds(ByVal in0 As IxleZa._7.Client.TecDoc.MotorByIdsRequest) As IxleZa._7.Client.TecDoc.MotorByIdsResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getMotorByIds
            Return MyBase.Channel.getMotorByIds(in0)
        End Function
        
        Public Function getMotorByIdsStringList(ByVal in0 As IxleZa._7.Client.TecDoc.MotorByIdsStringListRequest) As IxleZa._7.Client.TecDoc.MotorByIdsResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getMotorByIdsStringList
            Return MyBase.Channel.getMotorByIdsStringList(in0)
        End Function
        
        ''' <summary>
        ''' All three MotorByIds2 variants produce MotorByIds2Response, so callers can share the
        ''' code that reads the result.
        ''' </summary>
        Public Function getMotorByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.MotorByIds2Request) As IxleZa._7.Client.TecDoc.MotorByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getMotorByIds2
            Return MyBase.Channel.getMotorByIds2(in0)
        End Function
        
        Public Function getMotorByIds2StringList(ByVal in0 As IxleZa._7.Client.TecDoc.MotorByIds2StringListRequest) As IxleZa._7.Client.TecDoc.MotorByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getMotorByIds2StringList
            Return MyBase.Channel.getMotorByIds2StringList(in0)
        End Function
        
        Public Function getMotorByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.MotorByIds2SingleRequest) As IxleZa._7.Client.TecDoc.MotorByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getMotorByIds2Single
            Return MyBase.Channel.getMotorByIds2Single(in0)
        End Function
        
        ''' <summary>
        ''' getVendorIds and getVendorIds2 are separate operations with distinct types.
        ''' </summary>
        Public Function getVendorIds(ByVal in0 As IxleZa._7.Client.TecDoc.VendorIdsRequest) As IxleZa._7.Client.TecDoc.VendorIdsResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVendorIds
            Return MyBase.Channel.getVendorIds(in0)
        End Function
        
        Public Function getVendorIds2(ByVal in0 As IxleZa._7.Client.TecDoc.VendorIds2Request) As IxleZa._7.Client.TecDoc.VendorIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getVendorIds2
            Return MyBase.Channel.getVendorIds2(in0)
        End Function
        
        Public Function getMarkById(ByVal in0 As IxleZa._7.Client.TecDoc.MarkByIdRequest) As IxleZa._7.Client.TecDoc.MarkByIdResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getMarkById
            Return MyBase.Channel.getMarkById(in0)
        End Function
        
        ''' <summary>
        ''' getShortCuts2 and getLinkedShortCuts both return ShortCuts2Response, though they take
        ''' different requests.
        ''' </summary>
        Public Function getShortCuts2(ByVal in0 As IxleZa._7.Client.TecDoc.ShortCuts2Request) As IxleZa._7.Client.TecDoc.ShortCuts2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getShortCuts2
            Return MyBase.Channel.getShortCuts2(in0)
        End Function
        
        Public Function getLinkedShortCuts(ByVal in0 As IxleZa._7.Client.TecDoc.LinkedShortCutsRequest) As IxleZa._7.Client.TecDoc.ShortCuts2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getLinkedShortCuts
            Return MyBase.Channel.getLinkedShortCuts(in0)
        End Function
        
        ''' <summary>
        ''' getChildNodesAllLinkingTarget2 and getLinkedChildNodesAllLinkingTarget share
        ''' ChildNodesAllLinkingTarget2Response.
        ''' </summary>
        Public Function getChildNodesAllLinkingTarget2(ByVal in0 As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTarget2Request) As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTarget2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getChildNodesAllLinkingTarget2
            Return MyBase.Channel.getChildNodesAllLinkingTarget2(in0)
        End Function
        
        Public Function getLinkedChildNodesAllLinkingTarget(ByVal in0 As IxleZa._7.Client.TecDoc.LinkedChildNodesAllLinkingTargetRequest) As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTarget2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getLinkedChildNodesAllLinkingTarget
            Return MyBase.Channel.getLinkedChildNodesAllLinkingTarget(in0)
        End Function
        
        ''' <summary>
        ''' The ShortCut pair works the same way: both operations return
        ''' ChildNodesAllLinkingTargetShortCut2Response.
        ''' </summary>
        Public Function getChildNodesAllLinkingTargetShortCut2(ByVal in0 As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTargetShortCut2Request) As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTargetShortCut2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getChildNodesAllLinkingTargetShortCut2
            Return MyBase.Channel.getChildNodesAllLinkingTargetShortCut2(in0)
        End Function
        
        Public Function getLinkedChildNodesAllLinkingTargetShortCut(ByVal in0 As IxleZa._7.Client.TecDoc.LinkedChildNodesAllLinkingTargetShortCutRequest) As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTargetShortCut2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getLinkedChildNodesAllLinkingTargetShortCut
            Return MyBase.Channel.getLinkedChildNodesAllLinkingTargetShortCut(in0)
        End Function
        
        Public Function getChildNodesPattern(ByVal in0 As IxleZa._7.Client.TecDoc.ChildNodesPatternRequest) As IxleZa._7.Client.TecDoc.ChildNodesPatternResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getChildNodesPattern
            Return MyBase.Channel.getChildNodesPattern(in0)
        End Function
        
        ''' <summary>
        ''' Versions 4 and 6 of getGenericArticlesByManufacturer each have a plain, a StringList and
        ''' a Single form. Version 5 has only the plain and Single forms. Each version's forms share
        ''' that version's response type.
        ''' </summary>
        Public Function getGenericArticlesByManufacturer4(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4Request) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getGenericArticlesByManufacturer4
            Return MyBase.Channel.getGenericArticlesByManufacturer4(in0)
        End Function
        
        Public Function getGenericArticlesByManufacturer4StringList(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4StringListRequest) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getGenericArticlesByManufacturer4StringList
            Return MyBase.Channel.getGenericArticlesByManufacturer4StringList(in0)
        End Function
        
        Public Function getGenericArticlesByManufacturer4Single(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4SingleRequest) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getGenericArticlesByManufacturer4Single
            Return MyBase.Channel.getGenericArticlesByManufacturer4Single(in0)
        End Function
        
        ''' <summary>
        ''' Version 5 has no StringList form in the contract, so callers with that input shape must
        ''' use version 4 or 6.
        ''' </summary>
        Public Function getGenericArticlesByManufacturer5(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer5Request) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer5Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getGenericArticlesByManufacturer5
            Return MyBase.Channel.getGenericArticlesByManufacturer5(in0)
        End Function
        
        Public Function getGenericArticlesByManufacturer5Single(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer5SingleRequest) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer5Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getGenericArticlesByManufacturer5Single
            Return MyBase.Channel.getGenericArticlesByManufacturer5Single(in0)
        End Function
        
        Public Function getGenericArticlesByManufacturer6(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6Request) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getGenericArticlesByManufacturer6
            Return MyBase.Channel.getGenericArticlesByManufacturer6(in0)
        End Function
        
        Public Function getGenericArticlesByManufacturer6StringList(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6StringListRequest) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getGenericArticlesByManufacturer6StringList
            Return MyBase.Channel.getGenericArticlesByManufacturer6StringList(in0)
        End Function
        
        Public Function getGenericArticlesByManufacturer6Single(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6SingleRequest) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getGenericArticlesByManufacturer6Single
            Return MyBase.Channel.getGenericArticlesByManufacturer6Single(in0)
        End Function
        
        ''' <summary>
        ''' The request type is the unnumbered ArticlesByIdsRequest. ArticlesByIds2Response is
        ''' returned by six operations here: this one, the two getAssignedArticlesByIds2 forms and
        ''' the three getDirectArticlesByIds2 forms.
        ''' </summary>
        Public Function getArticlesByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticlesByIdsRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticlesByIds2
            Return MyBase.Channel.getArticlesByIds2(in0)
        End Function
        
        ''' <summary>
        ''' getArticleIds2 and getArticleIds3 each come with StringList and Single forms. The three
        ''' forms of a version share that version's response type.
        ''' </summary>
        Public Function getArticleIds2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds2Request) As IxleZa._7.Client.TecDoc.ArticleIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleIds2
            Return MyBase.Channel.getArticleIds2(in0)
        End Function
        
        Public Function getArticleIds2StringList(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds2StringListRequest) As IxleZa._7.Client.TecDoc.ArticleIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleIds2StringList
            Return MyBase.Channel.getArticleIds2StringList(in0)
        End Function
        
        Public Function getArticleIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds2SingleRequest) As IxleZa._7.Client.TecDoc.ArticleIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleIds2Single
            Return MyBase.Channel.getArticleIds2Single(in0)
        End Function
        
        Public Function getArticleIds3(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds3Request) As IxleZa._7.Client.TecDoc.ArticleIds3Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleIds3
            Return MyBase.Channel.getArticleIds3(in0)
        End Function
        
        Public Function getArticleIds3StringList(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds3StringListRequest) As IxleZa._7.Client.TecDoc.ArticleIds3Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleIds3StringList
            Return MyBase.Channel.getArticleIds3StringList(in0)
        End Function
        
        Public Function getArticleIds3Single(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds3SingleRequest) As IxleZa._7.Client.TecDoc.ArticleIds3Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleIds3Single
            Return MyBase.Channel.getArticleIds3Single(in0)
        End Function
        
        ''' <summary>
        ''' The response type is ArticlesByIds2Response, the same as getArticlesByIds2, so one
        ''' reader covers both.
        ''' </summary>
        Public Function getAssignedArticlesByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.AssignedArticlesByIdsRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAssignedArticlesByIds2
            Return MyBase.Channel.getAssignedArticlesByIds2(in0)
        End Function
        
        Public Function getAssignedArticlesByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.AssignedArticlesByIdsSingleRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getAssignedArticlesByIds2Single
            Return MyBase.Channel.getAssignedArticlesByIds2Single(in0)
        End Function
        
        ''' <summary>
        ''' A numbered operation that returns the unnumbered ArticleDirectSearchAllNumbersResponse.
        ''' </summary>
        Public Function getArticleDirectSearchAllNumbers2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleDirectSearchAllNumbers2Request) As IxleZa._7.Client.TecDoc.ArticleDirectSearchAllNumbersResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleDirectSearchAllNumbers2
            Return MyBase.Channel.getArticleDirectSearchAllNumbers2(in0)
        End Function
        
        ''' <summary>
        ''' The plain, StringList and Single forms of getDirectArticlesByIds2 all come back as
        ''' ArticlesByIds2Response.
        ''' </summary>
        Public Function getDirectArticlesByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.DirectArticlesByIdsRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getDirectArticlesByIds2
            Return MyBase.Channel.getDirectArticlesByIds2(in0)
        End Function
        
        Public Function getDirectArticlesByIds2StringList(ByVal in0 As IxleZa._7.Client.TecDoc.DirectArticlesByIdsStringListRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getDirectArticlesByIds2StringList
            Return MyBase.Channel.getDirectArticlesByIds2StringList(in0)
        End Function
        
        Public Function getDirectArticlesByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.DirectArticlesByIdsSingleRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getDirectArticlesByIds2Single
            Return MyBase.Channel.getDirectArticlesByIds2Single(in0)
        End Function
        
        Public Function getRequiredAttributes(ByVal in0 As IxleZa._7.Client.TecDoc.RequiredAttributesRequest) As IxleZa._7.Client.TecDoc.RequiredAttributesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getRequiredAttributes
            Return MyBase.Channel.getRequiredAttributes(in0)
        End Function
        
        ''' <summary>
        ''' Four groups follow: CriteriaAttributesByCriteriaArticles and
        ''' CriteriaFilterArticlesByValues, plus its Numeric and Interval forms. Each group has a
        ''' plain, a StringList and a Single operation sharing one response type, giving twelve
        ''' forwarders with four response types.
        ''' </summary>
        Public Function getCriteriaAttributesByCriteriaArticles(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesRequest) As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaAttributesByCriteriaArticles
            Return MyBase.Channel.getCriteriaAttributesByCriteriaArticles(in0)
        End Function
        
        Public Function getCriteriaAttributesByCriteriaArticlesStringList(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesStringListRequest) As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaAttributesByCriteriaArticlesStringList
            Return MyBase.Channel.getCriteriaAttributesByCriteriaArticlesStringList(in0)
        End Function
        
        Public Function getCriteriaAttributesByCriteriaArticlesSingle(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesSingleRequest) As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaAttributesByCriteriaArticlesSingle
            Return MyBase.Channel.getCriteriaAttributesByCriteriaArticlesSingle(in0)
        End Function
        
        ''' <summary>
        ''' The plain, StringList and Single forms here all return
        ''' CriteriaFilterArticlesByValuesResponse.
        ''' </summary>
        Public Function getCriteriaFilterArticlesByValues(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaFilterArticlesByValues
            Return MyBase.Channel.getCriteriaFilterArticlesByValues(in0)
        End Function
        
        Public Function getCriteriaFilterArticlesByValuesStringList(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesStringListRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaFilterArticlesByValuesStringList
            Return MyBase.Channel.getCriteriaFilterArticlesByValuesStringList(in0)
        End Function
        
        Public Function getCriteriaFilterArticlesByValuesSingle(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesSingleRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaFilterArticlesByValuesSingle
            Return MyBase.Channel.getCriteriaFilterArticlesByValuesSingle(in0)
        End Function
        
        ''' <summary>
        ''' The Numeric group's three forms all return
        ''' CriteriaFilterArticlesByValuesNumericResponse, which is separate from the plain group's
        ''' response.
        ''' </summary>
        Public Function getCriteriaFilterArticlesByValuesNumeric(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaFilterArticlesByValuesNumeric
            Return MyBase.Channel.getCriteriaFilterArticlesByValuesNumeric(in0)
        End Function
        
        Public Function getCriteriaFilterArticlesByValuesNumericStringList(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericStringListRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaFilterArticlesByValuesNumericStringList
            Return MyBase.Channel.getCriteriaFilterArticlesByValuesNumericStringList(in0)
        End Function
        
        Public Function getCriteriaFilterArticlesByValuesNumericSingle(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericSingleRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaFilterArticlesByValuesNumericSingle
            Return MyBase.Channel.getCriteriaFilterArticlesByValuesNumericSingle(in0)
        End Function
        
        ''' <summary>
        ''' The Interval group's three forms all return
        ''' CriteriaFilterArticlesByValuesIntervalResponse.
        ''' </summary>
        Public Function getCriteriaFilterArticlesByValuesInterval(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaFilterArticlesByValuesInterval
            Return MyBase.Channel.getCriteriaFilterArticlesByValuesInterval(in0)
        End Function
        
        Public Function getCriteriaFilterArticlesByValuesIntervalStringList(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalStringListRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaFilterArticlesByValuesIntervalStringList
            Return MyBase.Channel.getCriteriaFilterArticlesByValuesIntervalStringList(in0)
        End Function
        
        Public Function getCriteriaFilterArticlesByValuesIntervalSingle(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalSingleRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCriteriaFilterArticlesByValuesIntervalSingle
            Return MyBase.Channel.getCriteriaFilterArticlesByValuesIntervalSingle(in0)
        End Function
        
        ''' <summary>
        ''' The document-related operations below each take and return their own types. None of them
        ''' shares a response type with another.
        ''' </summary>
        Public Function getArticleDocuments(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleDocumentsRequest) As IxleZa._7.Client.TecDoc.ArticleDocumentsResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleDocuments
            Return MyBase.Channel.getArticleDocuments(in0)
        End Function
        
        ''' <summary>
        ''' Whatever the response holds arrives in one message, so its size counts against the
        ''' binding's receive quota like any other reply.
        ''' </summary>
        Public Function getThumbnailByArticleId(ByVal in0 As IxleZa._7.Client.TecDoc.ThumbnailByArticleIdRequest) As IxleZa._7.Client.TecDoc.ThumbnailByArticleIdResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getThumbnailByArticleId
            Return MyBase.Channel.getThumbnailByArticleId(in0)
        End Function
        
        ''' <summary>
        ''' The operation is numbered 2, but its parameter is the unnumbered
        ''' CsgDocumentDataByArticleIdRequest.
        ''' </summary>
        Public Function getCsgDocumentDataByArticleId2(ByVal in0 As IxleZa._7.Client.TecDoc.CsgDocumentDataByArticleIdRequest) As IxleZa._7.Client.TecDoc.CsgDocumentDataByArticleId2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCsgDocumentDataByArticleId2
            Return MyBase.Channel.getCsgDocumentDataByArticleId2(in0)
        End Function
        
        Public Function getCsgDocumentsByArticleId(ByVal in0 As IxleZa._7.Client.TecDoc.CsgDocumentsByArticleIdRequest) As IxleZa._7.Client.TecDoc.CsgDocumentsByArticleIdResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCsgDocumentsByArticleId
            Return MyBase.Channel.getCsgDocumentsByArticleId(in0)
        End Function
        
        Public Function getCoordinatesByArticleDocument(ByVal in0 As IxleZa._7.Client.TecDoc.CoordinatesByArticleDocumentRequest) As IxleZa._7.Client.TecDoc.CoordinatesByArticleDocumentResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getCoordinatesByArticleDocument
            Return MyBase.Channel.getCoordinatesByArticleDocument(in0)
        End Function
        
        Public Function getArticleDocumentsByDocId(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleDocumentsByDocIdRequest) As IxleZa._7.Client.TecDoc.ArticleDocumentsByDocIdResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleDocumentsByDocId
            Return MyBase.Channel.getArticleDocumentsByDocId(in0)
        End Function
        
        ''' <summary>
        ''' getArticleHasAccessoryList and getArticleAccessoryList4 are independent calls. The
        ''' client does not require one before the other.
        ''' </summary>
        Public Function getArticleHasAccessoryList(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleHasAccessoryListRequest) As IxleZa._7.Client.TecDoc.ArticleHasAccessoryListResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleHasAccessoryList
            Return MyBase.Channel.getArticleHasAccessoryList(in0)
        End Function
        
        ''' <summary>
        ''' The request type is the unnumbered ArticleAccessoryListRequest, while the response
        ''' carries the 4.
        ''' </summary>
        Public Function getArticleAccessoryList4(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleAccessoryListRequest) As IxleZa._7.Client.TecDoc.ArticleAccessoryList4Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleAccessoryList4
            Return MyBase.Channel.getArticleAccessoryList4(in0)
        End Function
        
        Public Function getArticlePartList2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticlePartList2Request) As IxleZa._7.Client.TecDoc.ArticlePartList2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticlePartList2
            Return MyBase.Channel.getArticlePartList2(in0)
        End Function
        
        ''' <summary>
        ''' The 2 request yields the unnumbered ArticleLinkedAllLinkingTargetResponse.
        ''' </summary>
        Public Function getArticleLinkedAllLinkingTarget2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTarget2Request) As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleLinkedAllLinkingTarget2
            Return MyBase.Channel.getArticleLinkedAllLinkingTarget2(in0)
        End Function
        
        Public Function getArticleLinkedAllLinkingTargetManufacturer(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetManufacturerRequest) As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetManufacturerResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleLinkedAllLinkingTargetManufacturer
            Return MyBase.Channel.getArticleLinkedAllLinkingTargetManufacturer(in0)
        End Function
        
        ''' <summary>
        ''' getArticleLinkedAllLinkingTargetsByIds2 and its Single form share
        ''' ArticleLinkedAllLinkingTargetsByIds2Response.
        ''' </summary>
        Public Function getArticleLinkedAllLinkingTargetsByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetsByIds2Request) As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetsByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleLinkedAllLinkingTargetsByIds2
            Return MyBase.Channel.getArticleLinkedAllLinkingTargetsByIds2(in0)
        End Function
        
        Public Function getArticleLinkedAllLinkingTargetsByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetsByIds2SingleRequest) As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetsByIds2Response Implements IxleZa._7.Client.TecDoc.TecdocToCat.getArticleLinkedAllLinkingTargetsByIds2Single
            Return MyBase.Channel.getArticleLinkedAllLinkingTargetsByIds2Single(in0)
        End Function
        
        ''' <summary>
        ''' This is forwarded like every other operation. The VersionInfoRequest and
        ''' VersionInfoResponse types do not carry the prefix used in the method name.
        ''' </summary>
        Public Function getPegasusVersionInfo(ByVal in0 As IxleZa._7.Client.TecDoc.VersionInfoRequest) As IxleZa._7.Client.TecDoc.VersionInfoResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.getPegasusVersionInfo
            Return MyBase.Channel.getPegasusVersionInfo(in0)
        End Function
        
        ''' <summary>
        ''' This is the only operation whose name starts with add rather than get, yet it is
        ''' forwarded the same way, with no retry. If it times out, the client cannot tell whether
        ''' the service acted on it, and calling again may send it twice.
        ''' </summary>
        Public Function addDynamicAddress(ByVal in0 As IxleZa._7.Client.TecDoc.DynamicAddressRequest) As IxleZa._7.Client.TecDoc.DynamicAddressResponse Implements IxleZa._7.Client.TecDoc.TecdocToCat.addDynamicAddress
            Return MyBase.Channel.addDynamicAddress(in0)
        End Function
        
        ''' <summary>
        ''' Like getLoad, this takes no argument and returns a bare value, here a String, with no
        ''' response wrapper.
        ''' </summary>
        Public Function getTarget() As String Implements IxleZa._7.Client.TecDoc.TecdocToCat.getTarget
            ' This is the last operation. Like the rest, it reads MyBase.Channel, so it fails in
            ' the same way once the client is closed, aborted or faulted.
            Return MyBase.Channel.getTarget
        End Function
    End Class
End Namespace
