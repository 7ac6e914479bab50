' Defines the WCF contract through which the client reaches the catalogue web service. Each method
' is one request-reply remote operation, and a channel or client built on this interface turns a
' call into a SOAP request and the reply back into the declared response object. The configuration
' name must match the contract named by the endpoint in the client configuration, so the two
' change together. RPC style with encoded use makes WCF serialize through XmlSerializer, so method
' names and the parameter name in0 become element names on the wire. Many operations share a
' request or response class, so a change to one such class reaches every operation that uses it.
Namespace TecDoc

    ''' <summary>
    ''' The catalogue service's contract, as TecdocToCatClient calls it: one operation per client
    ''' member, with the client's parameters and result types. Its messages are SOAP-encoded (the
    ''' request and response types carry SoapType attributes).
    ''' </summary>
    <System.ServiceModel.ServiceContract(ConfigurationName:="TecDoc.TecdocToCat"),
     System.ServiceModel.XmlSerializerFormat(Style:=System.ServiceModel.OperationFormatStyle.Rpc, Use:=System.ServiceModel.OperationFormatUse.Encoded)>
    Public Interface TecdocToCat

        ''' <summary>
        ''' Takes no argument, so its request is an empty element named after the operation. The
        ''' Integer result is read directly from the reply, with no response class in between.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getLoad() As Integer

        ''' <summary>
        ''' No operation in this contract sets Name or Action. WCF therefore takes the wire name
        ''' from the method name and builds the action from the contract namespace, contract name
        ''' and method name, so renaming any method here changes what is sent to the service.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getLanguages(ByVal in0 As IxleZa._7.Client.TecDoc.LanguagesRequest) As IxleZa._7.Client.TecDoc.LanguagesResponse

        ''' <summary>
        ''' In RPC style the parameter name is the name of the message part, so in0 must stay as it
        ''' is in every operation. Renaming it to something more readable would change the request
        ''' the service receives.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getCountries(ByVal in0 As IxleZa._7.Client.TecDoc.CountriesRequest) As IxleZa._7.Client.TecDoc.CountriesResponse

        ''' <summary>
        ''' Each call returns its value directly rather than through an asynchronous pattern. The
        ''' calling thread waits until the reply arrives or the binding's timeout ends the call, and
        ''' failures come back as exceptions from the channel rather than as Nothing.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getCountryGroups(ByVal in0 As IxleZa._7.Client.TecDoc.CountryGroupsRequest) As IxleZa._7.Client.TecDoc.CountryGroupsResponse

        <System.ServiceModel.OperationContract()>
        Function getKeyValuesForTraderMode(ByVal in0 As IxleZa._7.Client.TecDoc.KeyValuesForTraderModeRequest) As IxleZa._7.Client.TecDoc.KeyValuesForTraderModeResponse

        ''' <summary>
        ''' Takes the unnumbered CriteriaRequest but answers with Criteria2Response. Request and
        ''' response class names therefore do not always pair by suffix, so read each signature
        ''' rather than deriving types from the operation name.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getCriteria2(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaRequest) As IxleZa._7.Client.TecDoc.Criteria2Response

        <System.ServiceModel.OperationContract()>
        Function getBrandsForAssortment(ByVal in0 As IxleZa._7.Client.TecDoc.BrandsForAssortmentRequest) As IxleZa._7.Client.TecDoc.BrandsForAssortmentResponse

        ''' <summary>
        ''' getManufacturerInfosById and its numbered variant on the next operation use separate
        ''' request and response classes, so either can change without touching the other.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getManufacturerInfosById(ByVal in0 As IxleZa._7.Client.TecDoc.ManufacturerInfosByIdRequest) As IxleZa._7.Client.TecDoc.ManufacturerInfosByIdResponse

        <System.ServiceModel.OperationContract()>
        Function getManufacturerInfosById2(ByVal in0 As IxleZa._7.Client.TecDoc.ManufacturerInfosById2Request) As IxleZa._7.Client.TecDoc.ManufacturerInfosById2Response

        ''' <summary>
        ''' The numbered vehicle-manufacturer operations each have their own request and response
        ''' classes. Picking 2 or 3 decides the wire format for both directions.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getVehicleManufacturers2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleManufacturers2Request) As IxleZa._7.Client.TecDoc.VehicleManufacturers2Response

        <System.ServiceModel.OperationContract()>
        Function getVehicleManufacturers3(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleManufacturers3Request) As IxleZa._7.Client.TecDoc.VehicleManufacturers3Response

        ''' <summary>
        ''' The same holds for the two vehicle-model operations: no class is shared between versions
        ''' 2 and 3.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getVehicleModels2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleModels2Request) As IxleZa._7.Client.TecDoc.VehicleModels2Response

        <System.ServiceModel.OperationContract()>
        Function getVehicleModels3(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleModels3Request) As IxleZa._7.Client.TecDoc.VehicleModels3Response

        <System.ServiceModel.OperationContract()>
        Function getAxisConfigurations(ByVal in0 As IxleZa._7.Client.TecDoc.AxisConfigurationsRequest) As IxleZa._7.Client.TecDoc.AxisConfigurationsResponse

        <System.ServiceModel.OperationContract()>
        Function getConstructionTypes(ByVal in0 As IxleZa._7.Client.TecDoc.ConstructionTypesRequest) As IxleZa._7.Client.TecDoc.ConstructionTypesResponse

        <System.ServiceModel.OperationContract()>
        Function getFuelTypes(ByVal in0 As IxleZa._7.Client.TecDoc.FuelTypesRequest) As IxleZa._7.Client.TecDoc.FuelTypesResponse

        ''' <summary>
        ''' Both term-based vehicle-id lookups keep separate request and response classes, as do the
        ''' two model-and-criteria lookups that follow.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getVehicleIdsByCarTypeManuIdTerm(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdTermRequest) As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdTermResponse

        <System.ServiceModel.OperationContract()>
        Function getVehicleIdsByCarTypeManuIdTerm2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdTerm2Request) As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdTerm2Response

        <System.ServiceModel.OperationContract()>
        Function getVehicleIdsByCarTypeManuIdModelIdCriteria2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdModelIdCriteria2Request) As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdModelIdCriteria2Response

        <System.ServiceModel.OperationContract()>
        Function getVehicleIdsByCarTypeManuIdModelIdCriteria3(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdModelIdCriteria3Request) As IxleZa._7.Client.TecDoc.VehicleIdsByCarTypeManuIdModelIdCriteria3Response

        ''' <summary>
        ''' This operation's request class, VehicleSimplifiedSelection2Request, is also the request
        ''' of getVehicleSimplifiedSelection3. A field added to it is therefore sent by both
        ''' operations.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getVehicleSimplifiedSelection2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelection2Request) As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelection2Response

        ''' <summary>
        ''' Sends the same request class as version 2 but deserializes the reply into
        ''' VehicleSimplifiedSelection3Response, so the two operations differ only in the shape of
        ''' their results.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getVehicleSimplifiedSelection3(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelection2Request) As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelection3Response

        ''' <summary>
        ''' Takes the unnumbered VehicleSimplifiedSelectionRequest, which no other operation in this
        ''' contract uses, and answers with version 4 of the response.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getVehicleSimplifiedSelection4(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelectionRequest) As IxleZa._7.Client.TecDoc.VehicleSimplifiedSelection4Response

        ''' <summary>
        ''' The XmlSerializer reads the Soap attributes on request and response classes because use
        ''' is encoded. Xml attributes such as element renames on those classes do not shape these
        ''' messages.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getVehicleIdsByKTypeNumber(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByKTypeNumberRequest) As IxleZa._7.Client.TecDoc.VehicleIdsByKTypeNumberResponse

        <System.ServiceModel.OperationContract()>
        Function getVehicleIdsByMotor(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByMotorRequest) As IxleZa._7.Client.TecDoc.VehicleIdsByMotorResponse

        <System.ServiceModel.OperationContract()>
        Function getVehicleIdsByMotor2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByMotor2Request) As IxleZa._7.Client.TecDoc.VehicleIdsByMotor2Response

        <System.ServiceModel.OperationContract()>
        Function getVehicleIdsByMark(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByMarkRequest) As IxleZa._7.Client.TecDoc.VehicleIdsByMarkResponse

        <System.ServiceModel.OperationContract()>
        Function getVehicleIdsByVendorId(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByVendorIdRequest) As IxleZa._7.Client.TecDoc.VehicleIdsByVendorIdResponse

        <System.ServiceModel.OperationContract()>
        Function getVehicleIdsByVendorId2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByVendorId2Request) As IxleZa._7.Client.TecDoc.VehicleIdsByVendorId2Response

        ''' <summary>
        ''' The operation and response carry the number 3, but the request is
        ''' VehicleIdsByKeyNumberPlates2Request. No other operation in this contract takes that
        ''' class.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getVehicleIdsByKeyNumberPlates3(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleIdsByKeyNumberPlates2Request) As IxleZa._7.Client.TecDoc.VehicleIdsByKeyNumberPlates3Response

        ''' <summary>
        ''' Shares VehicleByIdsResponse with getVehicleByIdsStringList on the next operation. The
        ''' two differ only in how the request is built, and code reading the reply can serve
        ''' either.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getVehicleByIds(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleByIdsRequest) As IxleZa._7.Client.TecDoc.VehicleByIdsResponse

        <System.ServiceModel.OperationContract()>
        Function getVehicleByIdsStringList(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleByIdsStringListRequest) As IxleZa._7.Client.TecDoc.VehicleByIdsResponse

        ''' <summary>
        ''' Starts a group of three operations, ending with getVehicleByIds2Single, whose replies
        ''' all deserialize into VehicleByIds2Response. A change to that class affects all three.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getVehicleByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleByIds2Request) As IxleZa._7.Client.TecDoc.VehicleByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getVehicleByIds2StringList(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleByIds2StringListRequest) As IxleZa._7.Client.TecDoc.VehicleByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getVehicleByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.VehicleByIds2SingleRequest) As IxleZa._7.Client.TecDoc.VehicleByIds2Response

        ''' <summary>
        ''' The axle operations follow the vehicle pattern. Catalogue lists and id lookups come
        ''' first, then detail fetches by id.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getAxlesManufacturers2(ByVal in0 As IxleZa._7.Client.TecDoc.AxlesManufacturers2Request) As IxleZa._7.Client.TecDoc.AxlesManufacturers2Response

        <System.ServiceModel.OperationContract()>
        Function getAxleModels(ByVal in0 As IxleZa._7.Client.TecDoc.AxleModelsRequest) As IxleZa._7.Client.TecDoc.AxleModelsResponse

        <System.ServiceModel.OperationContract()>
        Function getAxleBrakeSizes(ByVal in0 As IxleZa._7.Client.TecDoc.AxleBrakeSizesRequest) As IxleZa._7.Client.TecDoc.AxleBrakeSizesResponse

        <System.ServiceModel.OperationContract()>
        Function getAxleStyles(ByVal in0 As IxleZa._7.Client.TecDoc.AxleStylesRequest) As IxleZa._7.Client.TecDoc.AxleStylesResponse

        <System.ServiceModel.OperationContract()>
        Function getAxleTypes(ByVal in0 As IxleZa._7.Client.TecDoc.AxleTypesRequest) As IxleZa._7.Client.TecDoc.AxleTypesResponse

        ''' <summary>
        ''' The two type-manufacturer-criteria axle lookups, numbered 2 and 3, use separate request
        ''' and response classes.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getAxleIdByTypeManCriteria2(ByVal in0 As IxleZa._7.Client.TecDoc.AxleIdByTypeManCriteria2Request) As IxleZa._7.Client.TecDoc.AxleIdByTypeManCriteria2Response

        <System.ServiceModel.OperationContract()>
        Function getAxleIdByTypeManCriteria3(ByVal in0 As IxleZa._7.Client.TecDoc.AxleIdByTypeManCriteria3Request) As IxleZa._7.Client.TecDoc.AxleIdByTypeManCriteria3Response

        <System.ServiceModel.OperationContract()>
        Function getAxleKeyNumbers(ByVal in0 As IxleZa._7.Client.TecDoc.AxleKeyNumbersRequest) As IxleZa._7.Client.TecDoc.AxleKeyNumbersResponse

        <System.ServiceModel.OperationContract()>
        Function getAxleIdByKeyNumber(ByVal in0 As IxleZa._7.Client.TecDoc.AxleIdByKeyNumberRequest) As IxleZa._7.Client.TecDoc.AxleIdByKeyNumberResponse

        ''' <summary>
        ''' Shares AxleByIdsResponse with getAxleByIdsStringList, just as the vehicle detail fetch
        ''' does with its string-list variant.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getAxleByIds(ByVal in0 As IxleZa._7.Client.TecDoc.AxleByIdsRequest) As IxleZa._7.Client.TecDoc.AxleByIdsResponse

        <System.ServiceModel.OperationContract()>
        Function getAxleByIdsStringList(ByVal in0 As IxleZa._7.Client.TecDoc.AxleByIdsStringListRequest) As IxleZa._7.Client.TecDoc.AxleByIdsResponse

        ''' <summary>
        ''' Starts three operations that all return AxleByIds2Response: this one, its string-list
        ''' variant and its single variant.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getAxleByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.AxleByIds2Request) As IxleZa._7.Client.TecDoc.AxleByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getAxleByIds2StringList(ByVal in0 As IxleZa._7.Client.TecDoc.AxleByIds2StringListRequest) As IxleZa._7.Client.TecDoc.AxleByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getAxleByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.AxleByIds2SingleRequest) As IxleZa._7.Client.TecDoc.AxleByIds2Response

        ''' <summary>
        ''' The motor operations repeat the same layout: manufacturers, id lookups by criteria or
        ''' term, then detail fetches by id.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getMotorManufacturers2(ByVal in0 As IxleZa._7.Client.TecDoc.MotorManufacturers2Request) As IxleZa._7.Client.TecDoc.MotorManufacturers2Response

        <System.ServiceModel.OperationContract()>
        Function getMotorIdsByManuIdCriteria(ByVal in0 As IxleZa._7.Client.TecDoc.MotorIdsByManuIdCriteriaRequest) As IxleZa._7.Client.TecDoc.MotorIdsByManuIdCriteriaResponse

        <System.ServiceModel.OperationContract()>
        Function getMotorIdsByManuIdCriteria2(ByVal in0 As IxleZa._7.Client.TecDoc.MotorIdsByManuIdCriteria2Request) As IxleZa._7.Client.TecDoc.MotorIdsByManuIdCriteria2Response

        <System.ServiceModel.OperationContract()>
        Function getMotorsByCarTypeManuIdTerm(ByVal in0 As IxleZa._7.Client.TecDoc.MotorsByCarTypeManuIdTermRequest) As IxleZa._7.Client.TecDoc.MotorsByCarTypeManuIdTermResponse

        <System.ServiceModel.OperationContract()>
        Function getMotorsByCarTypeManuIdTerm2(ByVal in0 As IxleZa._7.Client.TecDoc.MotorsByCarTypeManuIdTerm2Request) As IxleZa._7.Client.TecDoc.MotorsByCarTypeManuIdTerm2Response

        ''' <summary>
        ''' Uses its own request and response classes. The engine-number lookup shares nothing with
        ''' the motor-criteria lookups above it.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getEngineIdsByTecDocEngineNo(ByVal in0 As IxleZa._7.Client.TecDoc.EngineIdsByTecDocEngineNoRequest) As IxleZa._7.Client.TecDoc.EngineIdsByTecDocEngineNoResponse

        ''' <summary>
        ''' getMotorByIds and getMotorByIdsStringList both return MotorByIdsResponse. The numbered
        ''' group that follows shares MotorByIds2Response across three operations.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getMotorByIds(ByVal in0 As IxleZa._7.Client.TecDoc.MotorByIdsRequest) As IxleZa._7.Client.TecDoc.MotorByIdsResponse

        <System.ServiceModel.OperationContract()>
        Function getMotorByIdsStringList(ByVal in0 As IxleZa._7.Client.TecDoc.MotorByIdsStringListRequest) As IxleZa._7.Client.TecDoc.MotorByIdsResponse

        <System.ServiceModel.OperationContract()>
        Function getMotorByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.MotorByIds2Request) As IxleZa._7.Client.TecDoc.MotorByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getMotorByIds2StringList(ByVal in0 As IxleZa._7.Client.TecDoc.MotorByIds2StringListRequest) As IxleZa._7.Client.TecDoc.MotorByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getMotorByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.MotorByIds2SingleRequest) As IxleZa._7.Client.TecDoc.MotorByIds2Response

        ''' <summary>
        ''' The two vendor-id operations keep separate request and response classes, and getMarkById
        ''' also stands alone.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getVendorIds(ByVal in0 As IxleZa._7.Client.TecDoc.VendorIdsRequest) As IxleZa._7.Client.TecDoc.VendorIdsResponse

        <System.ServiceModel.OperationContract()>
        Function getVendorIds2(ByVal in0 As IxleZa._7.Client.TecDoc.VendorIds2Request) As IxleZa._7.Client.TecDoc.VendorIds2Response

        <System.ServiceModel.OperationContract()>
        Function getMarkById(ByVal in0 As IxleZa._7.Client.TecDoc.MarkByIdRequest) As IxleZa._7.Client.TecDoc.MarkByIdResponse

        ''' <summary>
        ''' getShortCuts2 and getLinkedShortCuts, the next operation, both return ShortCuts2Response
        ''' while taking different request classes.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getShortCuts2(ByVal in0 As IxleZa._7.Client.TecDoc.ShortCuts2Request) As IxleZa._7.Client.TecDoc.ShortCuts2Response

        <System.ServiceModel.OperationContract()>
        Function getLinkedShortCuts(ByVal in0 As IxleZa._7.Client.TecDoc.LinkedShortCutsRequest) As IxleZa._7.Client.TecDoc.ShortCuts2Response

        ''' <summary>
        ''' Returns ChildNodesAllLinkingTarget2Response, which getLinkedChildNodesAllLinkingTarget
        ''' also returns. The two short-cut variants after it likewise share
        ''' ChildNodesAllLinkingTargetShortCut2Response.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getChildNodesAllLinkingTarget2(ByVal in0 As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTarget2Request) As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTarget2Response

        <System.ServiceModel.OperationContract()>
        Function getLinkedChildNodesAllLinkingTarget(ByVal in0 As IxleZa._7.Client.TecDoc.LinkedChildNodesAllLinkingTargetRequest) As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTarget2Response

        <System.ServiceModel.OperationContract()>
        Function getChildNodesAllLinkingTargetShortCut2(ByVal in0 As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTargetShortCut2Request) As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTargetShortCut2Response

        <System.ServiceModel.OperationContract()>
        Function getLinkedChildNodesAllLinkingTargetShortCut(ByVal in0 As IxleZa._7.Client.TecDoc.LinkedChildNodesAllLinkingTargetShortCutRequest) As IxleZa._7.Client.TecDoc.ChildNodesAllLinkingTargetShortCut2Response

        <System.ServiceModel.OperationContract()>
        Function getChildNodesPattern(ByVal in0 As IxleZa._7.Client.TecDoc.ChildNodesPatternRequest) As IxleZa._7.Client.TecDoc.ChildNodesPatternResponse

        ''' <summary>
        ''' Versions 4 and 6 of the generic-articles lookup each come as a plain, string-list and
        ''' single variant sharing one response class. Version 5 has only the plain and single
        ''' variants.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getGenericArticlesByManufacturer4(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4Request) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4Response

        <System.ServiceModel.OperationContract()>
        Function getGenericArticlesByManufacturer4StringList(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4StringListRequest) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4Response

        <System.ServiceModel.OperationContract()>
        Function getGenericArticlesByManufacturer4Single(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4SingleRequest) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer4Response

        <System.ServiceModel.OperationContract()>
        Function getGenericArticlesByManufacturer5(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer5Request) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer5Response

        <System.ServiceModel.OperationContract()>
        Function getGenericArticlesByManufacturer5Single(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer5SingleRequest) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer5Response

        <System.ServiceModel.OperationContract()>
        Function getGenericArticlesByManufacturer6(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6Request) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6Response

        <System.ServiceModel.OperationContract()>
        Function getGenericArticlesByManufacturer6StringList(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6StringListRequest) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6Response

        <System.ServiceModel.OperationContract()>
        Function getGenericArticlesByManufacturer6Single(ByVal in0 As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6SingleRequest) As IxleZa._7.Client.TecDoc.GenericArticlesByManufacturer6Response

        ''' <summary>
        ''' Takes the unnumbered ArticlesByIdsRequest. ArticlesByIds2Response is also returned by
        ''' both assigned-article operations and all three direct-article operations, six operations
        ''' in all.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getArticlesByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticlesByIdsRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response

        ''' <summary>
        ''' The article-id lookups come in versions 2 and 3. Each version has plain, string-list and
        ''' single variants sharing that version's response class.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getArticleIds2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds2Request) As IxleZa._7.Client.TecDoc.ArticleIds2Response

        <System.ServiceModel.OperationContract()>
        Function getArticleIds2StringList(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds2StringListRequest) As IxleZa._7.Client.TecDoc.ArticleIds2Response

        <System.ServiceModel.OperationContract()>
        Function getArticleIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds2SingleRequest) As IxleZa._7.Client.TecDoc.ArticleIds2Response

        <System.ServiceModel.OperationContract()>
        Function getArticleIds3(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds3Request) As IxleZa._7.Client.TecDoc.ArticleIds3Response

        <System.ServiceModel.OperationContract()>
        Function getArticleIds3StringList(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds3StringListRequest) As IxleZa._7.Client.TecDoc.ArticleIds3Response

        <System.ServiceModel.OperationContract()>
        Function getArticleIds3Single(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleIds3SingleRequest) As IxleZa._7.Client.TecDoc.ArticleIds3Response

        ''' <summary>
        ''' Returns the same ArticlesByIds2Response as getArticlesByIds2, so the article detail
        ''' reply has one shape whichever of the six operations produced it.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getAssignedArticlesByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.AssignedArticlesByIdsRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getAssignedArticlesByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.AssignedArticlesByIdsSingleRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response

        ''' <summary>
        ''' The request is numbered 2 but the response is the unnumbered
        ''' ArticleDirectSearchAllNumbersResponse, which this operation alone returns.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getArticleDirectSearchAllNumbers2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleDirectSearchAllNumbers2Request) As IxleZa._7.Client.TecDoc.ArticleDirectSearchAllNumbersResponse

        <System.ServiceModel.OperationContract()>
        Function getDirectArticlesByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.DirectArticlesByIdsRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getDirectArticlesByIds2StringList(ByVal in0 As IxleZa._7.Client.TecDoc.DirectArticlesByIdsStringListRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getDirectArticlesByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.DirectArticlesByIdsSingleRequest) As IxleZa._7.Client.TecDoc.ArticlesByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getRequiredAttributes(ByVal in0 As IxleZa._7.Client.TecDoc.RequiredAttributesRequest) As IxleZa._7.Client.TecDoc.RequiredAttributesResponse

        ''' <summary>
        ''' The three criteria-attribute operations share
        ''' CriteriaAttributesByCriteriaArticlesResponse and differ only in their request classes.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getCriteriaAttributesByCriteriaArticles(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesRequest) As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesResponse

        <System.ServiceModel.OperationContract()>
        Function getCriteriaAttributesByCriteriaArticlesStringList(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesStringListRequest) As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesResponse

        <System.ServiceModel.OperationContract()>
        Function getCriteriaAttributesByCriteriaArticlesSingle(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesSingleRequest) As IxleZa._7.Client.TecDoc.CriteriaAttributesByCriteriaArticlesResponse

        ''' <summary>
        ''' The criteria-filter operations come in three kinds: plain, numeric and interval. Each
        ''' kind has plain, string-list and single variants that share one response class per kind,
        ''' nine operations in all.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getCriteriaFilterArticlesByValues(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesResponse

        <System.ServiceModel.OperationContract()>
        Function getCriteriaFilterArticlesByValuesStringList(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesStringListRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesResponse

        <System.ServiceModel.OperationContract()>
        Function getCriteriaFilterArticlesByValuesSingle(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesSingleRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesResponse

        ''' <summary>
        ''' Shares CriteriaFilterArticlesByValuesNumericResponse with its string-list and single
        ''' variants below, separate from the plain kind's response.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getCriteriaFilterArticlesByValuesNumeric(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericResponse

        <System.ServiceModel.OperationContract()>
        Function getCriteriaFilterArticlesByValuesNumericStringList(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericStringListRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericResponse

        <System.ServiceModel.OperationContract()>
        Function getCriteriaFilterArticlesByValuesNumericSingle(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericSingleRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesNumericResponse

        ''' <summary>
        ''' The interval kind's three variants all deserialize into
        ''' CriteriaFilterArticlesByValuesIntervalResponse.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getCriteriaFilterArticlesByValuesInterval(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalResponse

        <System.ServiceModel.OperationContract()>
        Function getCriteriaFilterArticlesByValuesIntervalStringList(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalStringListRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalResponse

        <System.ServiceModel.OperationContract()>
        Function getCriteriaFilterArticlesByValuesIntervalSingle(ByVal in0 As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalSingleRequest) As IxleZa._7.Client.TecDoc.CriteriaFilterArticlesByValuesIntervalResponse

        ''' <summary>
        ''' Each document and thumbnail operation down to getArticleDocumentsByDocId has its own
        ''' request and response class, with none shared between them.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getArticleDocuments(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleDocumentsRequest) As IxleZa._7.Client.TecDoc.ArticleDocumentsResponse

        <System.ServiceModel.OperationContract()>
        Function getThumbnailByArticleId(ByVal in0 As IxleZa._7.Client.TecDoc.ThumbnailByArticleIdRequest) As IxleZa._7.Client.TecDoc.ThumbnailByArticleIdResponse

        <System.ServiceModel.OperationContract()>
        Function getCsgDocumentDataByArticleId2(ByVal in0 As IxleZa._7.Client.TecDoc.CsgDocumentDataByArticleIdRequest) As IxleZa._7.Client.TecDoc.CsgDocumentDataByArticleId2Response

        <System.ServiceModel.OperationContract()>
        Function getCsgDocumentsByArticleId(ByVal in0 As IxleZa._7.Client.TecDoc.CsgDocumentsByArticleIdRequest) As IxleZa._7.Client.TecDoc.CsgDocumentsByArticleIdResponse

        <System.ServiceModel.OperationContract()>
        Function getCoordinatesByArticleDocument(ByVal in0 As IxleZa._7.Client.TecDoc.CoordinatesByArticleDocumentRequest) As IxleZa._7.Client.TecDoc.CoordinatesByArticleDocumentResponse

        <System.ServiceModel.OperationContract()>
        Function getArticleDocumentsByDocId(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleDocumentsByDocIdRequest) As IxleZa._7.Client.TecDoc.ArticleDocumentsByDocIdResponse

        <System.ServiceModel.OperationContract()>
        Function getArticleHasAccessoryList(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleHasAccessoryListRequest) As IxleZa._7.Client.TecDoc.ArticleHasAccessoryListResponse

        ''' <summary>
        ''' The unnumbered ArticleAccessoryListRequest goes with the version 4 response, and the
        ''' accessory-check operation above keeps its own pair of classes.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getArticleAccessoryList4(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleAccessoryListRequest) As IxleZa._7.Client.TecDoc.ArticleAccessoryList4Response

        <System.ServiceModel.OperationContract()>
        Function getArticlePartList2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticlePartList2Request) As IxleZa._7.Client.TecDoc.ArticlePartList2Response

        ''' <summary>
        ''' The request is numbered 2 while the reply is the unnumbered
        ''' ArticleLinkedAllLinkingTargetResponse.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getArticleLinkedAllLinkingTarget2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTarget2Request) As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetResponse

        <System.ServiceModel.OperationContract()>
        Function getArticleLinkedAllLinkingTargetManufacturer(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetManufacturerRequest) As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetManufacturerResponse

        ''' <summary>
        ''' Shares ArticleLinkedAllLinkingTargetsByIds2Response with the single variant that
        ''' follows.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getArticleLinkedAllLinkingTargetsByIds2(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetsByIds2Request) As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetsByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getArticleLinkedAllLinkingTargetsByIds2Single(ByVal in0 As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetsByIds2SingleRequest) As IxleZa._7.Client.TecDoc.ArticleLinkedAllLinkingTargetsByIds2Response

        <System.ServiceModel.OperationContract()>
        Function getPegasusVersionInfo(ByVal in0 As IxleZa._7.Client.TecDoc.VersionInfoRequest) As IxleZa._7.Client.TecDoc.VersionInfoResponse

        ''' <summary>
        ''' It is the only operation here whose name does not start with get. It is still
        ''' request-reply, because IsOneWay is not set and the method returns a response, so the
        ''' caller waits for DynamicAddressResponse.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function addDynamicAddress(ByVal in0 As IxleZa._7.Client.TecDoc.DynamicAddressRequest) As IxleZa._7.Client.TecDoc.DynamicAddressResponse

        ''' <summary>
        ''' Like getLoad, it takes no argument and returns a plain value, here a String read
        ''' straight from the reply element.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function getTarget() As String

    End Interface
End Namespace
