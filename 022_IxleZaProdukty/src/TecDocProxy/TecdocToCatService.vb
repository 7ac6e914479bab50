' Declares a SOAP client for the TecdocToCat web service binding. The class inherits
' SoapHttpClientProtocol, which serializes each call into a SOAP request, posts it over HTTP and
' reads the SOAP response back into .NET objects. The long SoapInclude list registers each record
' and request type with XmlSerializer, so SOAP-encoded messages that carry one of these types
' where a more general type is declared can be written and read. The body holds only per-instance
' state: one private SendOrPostCallback field per remote operation name, all Nothing at
' construction, and one Boolean credentials flag that starts False. Because the class is Partial,
' these private fields can be reached only by code inside the class, in any of its Partial parts.
' DebuggerStepThrough makes the debugger step over the class's members instead of stopping inside
' them.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapInclude(GetType(ImmediateAttributsRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(VendorIds2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(WheelBasesByCarIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(KeyValuesForTraderModeRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(CriteriaFilterArticlesByValuesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(DynamicAddressRequestSrc)),  _
     System.Xml.Serialization.SoapInclude(GetType(DynamicAddressResponseSrc)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleAccessoryList4Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleAccessoryImmediateAttributsRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleDirectSearchAllNumbersRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleDocumentsRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleHasAccessoryListRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleIds2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleIds3Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleLinkedAllLinkingTargetRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleLinkedAllLinkingTargetManufacturerRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(LinkedArticlePair)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleLinkedAllLinkingTargetsByIds2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(ImmediateAttributsLinkedElementsRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(MarkByIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleLinkedMotorsByIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleLinkedVehiclesByIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticlePartList2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleIdPair)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticlesByIds2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(MainArticlesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ReplacedByNumbersRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ReplacedNumbersRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AssignedArticleAttributsRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AssignedArticleInfosRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticleOENumbersRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticlePricesNormalAustauschRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ArticlePricesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(EanNumbersRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ImmediateInfosRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(UsageNumbersRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(MotorIdsByManuIdCriteriaRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxisConfigurationsRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleBrakeSizesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleByIdsRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleByIds2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleKeyNumbersRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleDetailsByIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleWheelbasesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleIdByKeyNumberRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleIdByTypeManCriteria2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleIdByTypeManCriteria3Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleModelsRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleStylesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleTypesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxlesManufacturers2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(BrandsForAssortmentRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ChildNodesAllLinkingTarget2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(ChildNodesAllLinkingTargetShortCut2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(ChildNodesPatternRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ConstructionTypesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(CoordinatesByArticleDocumentRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(CountriesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(CountryGroupsRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(Criteria2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(CriteriaAttributesByCriteriaArticlesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(SecondaryTypesByCarIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(AxleByCarIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(CsgDocumentDataByArticleId2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(CsgDocumentsByArticleIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(EngineIdsByTecDocEngineNoRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(FuelTypesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(GenericArticlesByManufacturer4Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(GenericArticlesByManufacturer5Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(GenericArticlesByManufacturer6Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(LanguagesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ShortCuts2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(ManufacturerInfosByIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ManufacturerInfosById2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(MotorByIdsRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(MotorByIds2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(MotorIdsByManuIdCriteria2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(MotorManufacturers2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(MotorsByCarTypeManuIdTermRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(MotorsByCarTypeManuIdTerm2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VersionInfoRequestSrc)),  _
     System.Xml.Serialization.SoapInclude(GetType(RequiredAttributesRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(ThumbnailByArticleIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleByIdsRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(MotorCodesByCarIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleByIds2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(CriteriaFilterArticlesByValuesNumericRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(CabsByCarIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(CriteriaFilterArticlesByValuesIntervalRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleIdsByCarTypeManuIdModelIdCriteria2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleIdsByCarTypeManuIdModelIdCriteria3Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleIdsByCarTypeManuIdTermRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleIdsByCarTypeManuIdTerm2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleIdsByKTypeNumberRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleIdsByKeyNumberPlates3Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleIdsByMarkRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleIdsByMotorRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleIdsByMotor2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleIdsByVendorIdRecord)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleIdsByVendorId2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleManufacturers2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleManufacturers3Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleModels2Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleModels3Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleSimplifiedSelection3Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VehicleSimplifiedSelection4Record)),  _
     System.Xml.Serialization.SoapInclude(GetType(VendorIdsRecord)),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="TecdocToCat", [Namespace]:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each field below is an instance field of the delegate type SendOrPostCallback, a Sub
        ''' taking one Object state argument. It stays Nothing until code in the class assigns it,
        ''' and a delegate stored on one proxy object is never seen by another.
        ''' </summary>
        Private getTargetOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Every field in this run is named as the operation name followed by OperationCompleted. A
        ''' search for an operation name therefore finds its field, and a rename must be made in
        ''' step everywhere the class refers to it.
        ''' </summary>
        Private getLoadOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' This is the only name in the list that starts with add rather than get. It has the same
        ''' type and access as the rest, so nothing in these declarations treats it differently.
        ''' </summary>
        Private addDynamicAddressOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' SendOrPostCallback is the delegate type accepted by SynchronizationContext.Post and Send
        ''' and by AsyncOperation.Post. A delegate kept in one of these fields can be handed to
        ''' those calls so that it runs on the thread of the captured context, not on the thread
        ''' that finished the work.
        ''' </summary>
        Private getArticleAccessoryList4OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' getArticleDirectSearchAllNumbers2 carries a version suffix but has no Single or
        ''' StringList variant, so it is a group of one.
        ''' </summary>
        Private getArticleDirectSearchAllNumbers2OperationCompleted As System.Threading.SendOrPostCallback

        Private getArticleDocumentsOperationCompleted As System.Threading.SendOrPostCallback

        Private getArticleDocumentsByDocIdOperationCompleted As System.Threading.SendOrPostCallback

        Private getArticleHasAccessoryListOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' From here many names come in groups of a base name plus Single and StringList variants,
        ''' such as getArticleIds2, getArticleIds2Single and getArticleIds2StringList. Each variant
        ''' has its own field, so assigning one leaves its siblings at Nothing.
        ''' </summary>
        Private getArticleIds2OperationCompleted As System.Threading.SendOrPostCallback

        Private getArticleIds2SingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getArticleIds2StringListOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The numeric suffix is part of the name. The 3 group's three fields are wholly separate
        ''' from the 2 group's, and a callback set for getArticleIds2 is never used for
        ''' getArticleIds3.
        ''' </summary>
        Private getArticleIds3OperationCompleted As System.Threading.SendOrPostCallback

        Private getArticleIds3SingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getArticleIds3StringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getArticleLinkedAllLinkingTarget2OperationCompleted As System.Threading.SendOrPostCallback

        Private getArticleLinkedAllLinkingTargetManufacturerOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Not every group is complete. getArticleLinkedAllLinkingTargetsByIds2 has a Single field
        ''' but no StringList field, so code that forms a field name from a base name and a suffix
        ''' cannot assume all three exist.
        ''' </summary>
        Private getArticleLinkedAllLinkingTargetsByIds2OperationCompleted As System.Threading.SendOrPostCallback

        Private getArticleLinkedAllLinkingTargetsByIds2SingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getArticlePartList2OperationCompleted As System.Threading.SendOrPostCallback

        Private getArticlesByIds2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' getAssignedArticlesByIds2 has the same incomplete shape, with a Single field and no
        ''' StringList field.
        ''' </summary>
        Private getAssignedArticlesByIds2OperationCompleted As System.Threading.SendOrPostCallback

        Private getAssignedArticlesByIds2SingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getAxisConfigurationsOperationCompleted As System.Threading.SendOrPostCallback

        Private getAxleBrakeSizesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' getAxleByIds has a StringList field, declared after the getAxleByIds2 group, but no
        ''' Single field. getAxleByIds2 has both variants. The two families share a prefix and
        ''' nothing else.
        ''' </summary>
        Private getAxleByIdsOperationCompleted As System.Threading.SendOrPostCallback

        Private getAxleByIds2OperationCompleted As System.Threading.SendOrPostCallback

        Private getAxleByIds2SingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getAxleByIds2StringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getAxleByIdsStringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getAxleIdByKeyNumberOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' getAxleIdByTypeManCriteria2 and getAxleIdByTypeManCriteria3 keep separate fields, and
        ''' neither has a Single or StringList variant.
        ''' </summary>
        Private getAxleIdByTypeManCriteria2OperationCompleted As System.Threading.SendOrPostCallback

        Private getAxleIdByTypeManCriteria3OperationCompleted As System.Threading.SendOrPostCallback

        Private getAxleKeyNumbersOperationCompleted As System.Threading.SendOrPostCallback

        Private getAxleModelsOperationCompleted As System.Threading.SendOrPostCallback

        Private getAxleStylesOperationCompleted As System.Threading.SendOrPostCallback

        Private getAxleTypesOperationCompleted As System.Threading.SendOrPostCallback

        Private getAxlesManufacturers2OperationCompleted As System.Threading.SendOrPostCallback

        Private getBrandsForAssortmentOperationCompleted As System.Threading.SendOrPostCallback

        Private getChildNodesAllLinkingTarget2OperationCompleted As System.Threading.SendOrPostCallback

        Private getChildNodesAllLinkingTargetShortCut2OperationCompleted As System.Threading.SendOrPostCallback

        Private getChildNodesPatternOperationCompleted As System.Threading.SendOrPostCallback

        Private getConstructionTypesOperationCompleted As System.Threading.SendOrPostCallback

        Private getCoordinatesByArticleDocumentOperationCompleted As System.Threading.SendOrPostCallback

        Private getCountriesOperationCompleted As System.Threading.SendOrPostCallback

        Private getCountryGroupsOperationCompleted As System.Threading.SendOrPostCallback

        Private getCriteria2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' getCriteriaAttributesByCriteriaArticles is one of the complete groups, with its base,
        ''' Single and StringList fields declared together.
        ''' </summary>
        Private getCriteriaAttributesByCriteriaArticlesOperationCompleted As System.Threading.SendOrPostCallback

        Private getCriteriaAttributesByCriteriaArticlesSingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getCriteriaAttributesByCriteriaArticlesStringListOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Three filter forms, plain, Interval and Numeric, each come with Single and StringList
        ''' variants, nine fields in all. The plain form's Single and StringList fields sit after
        ''' the Interval and Numeric groups rather than beside their base.
        ''' </summary>
        Private getCriteriaFilterArticlesByValuesOperationCompleted As System.Threading.SendOrPostCallback

        Private getCriteriaFilterArticlesByValuesIntervalOperationCompleted As System.Threading.SendOrPostCallback

        Private getCriteriaFilterArticlesByValuesIntervalSingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getCriteriaFilterArticlesByValuesIntervalStringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getCriteriaFilterArticlesByValuesNumericOperationCompleted As System.Threading.SendOrPostCallback

        Private getCriteriaFilterArticlesByValuesNumericSingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getCriteriaFilterArticlesByValuesNumericStringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getCriteriaFilterArticlesByValuesSingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getCriteriaFilterArticlesByValuesStringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getCsgDocumentDataByArticleId2OperationCompleted As System.Threading.SendOrPostCallback

        Private getCsgDocumentsByArticleIdOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' getDirectArticlesByIds2 is complete, with Single and StringList fields. It is distinct
        ''' from getArticlesByIds2 above, which has neither variant.
        ''' </summary>
        Private getDirectArticlesByIds2OperationCompleted As System.Threading.SendOrPostCallback

        Private getDirectArticlesByIds2SingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getDirectArticlesByIds2StringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getEngineIdsByTecDocEngineNoOperationCompleted As System.Threading.SendOrPostCallback

        Private getFuelTypesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Versions 4 and 6 of getGenericArticlesByManufacturer have all three variants, while
        ''' version 5 has only the base and Single fields. A name built from a version number plus a
        ''' suffix must be checked against this list.
        ''' </summary>
        Private getGenericArticlesByManufacturer4OperationCompleted As System.Threading.SendOrPostCallback

        Private getGenericArticlesByManufacturer4SingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getGenericArticlesByManufacturer4StringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getGenericArticlesByManufacturer5OperationCompleted As System.Threading.SendOrPostCallback

        Private getGenericArticlesByManufacturer5SingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getGenericArticlesByManufacturer6OperationCompleted As System.Threading.SendOrPostCallback

        Private getGenericArticlesByManufacturer6SingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getGenericArticlesByManufacturer6StringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getKeyValuesForTraderModeOperationCompleted As System.Threading.SendOrPostCallback

        Private getLanguagesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' getLinkedChildNodesAllLinkingTarget and its ShortCut form are separate fields from the
        ''' earlier getChildNodesAllLinkingTarget2 pair. The Linked prefix and the missing 2 make
        ''' them different names.
        ''' </summary>
        Private getLinkedChildNodesAllLinkingTargetOperationCompleted As System.Threading.SendOrPostCallback

        Private getLinkedChildNodesAllLinkingTargetShortCutOperationCompleted As System.Threading.SendOrPostCallback

        Private getLinkedShortCutsOperationCompleted As System.Threading.SendOrPostCallback

        Private getManufacturerInfosByIdOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' getManufacturerInfosById and getManufacturerInfosById2 each hold a field, matching the
        ''' two ManufacturerInfosById record types in the SoapInclude list.
        ''' </summary>
        Private getManufacturerInfosById2OperationCompleted As System.Threading.SendOrPostCallback

        Private getMarkByIdOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Motor lookups repeat the axle layout. getMotorByIds has only a StringList variant,
        ''' declared after the getMotorByIds2 group, and getMotorByIds2 has both Single and
        ''' StringList.
        ''' </summary>
        Private getMotorByIdsOperationCompleted As System.Threading.SendOrPostCallback

        Private getMotorByIds2OperationCompleted As System.Threading.SendOrPostCallback

        Private getMotorByIds2SingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getMotorByIds2StringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getMotorByIdsStringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getMotorIdsByManuIdCriteriaOperationCompleted As System.Threading.SendOrPostCallback

        Private getMotorIdsByManuIdCriteria2OperationCompleted As System.Threading.SendOrPostCallback

        Private getMotorManufacturers2OperationCompleted As System.Threading.SendOrPostCallback

        Private getMotorsByCarTypeManuIdTermOperationCompleted As System.Threading.SendOrPostCallback

        Private getMotorsByCarTypeManuIdTerm2OperationCompleted As System.Threading.SendOrPostCallback

        Private getPegasusVersionInfoOperationCompleted As System.Threading.SendOrPostCallback

        Private getRequiredAttributesOperationCompleted As System.Threading.SendOrPostCallback

        Private getShortCuts2OperationCompleted As System.Threading.SendOrPostCallback

        Private getThumbnailByArticleIdOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Vehicle lookups repeat the same layout once more, so getVehicleByIds, getMotorByIds and
        ''' getAxleByIds can be handled alike when a variant is added or removed.
        ''' </summary>
        Private getVehicleByIdsOperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleByIds2OperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleByIds2SingleOperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleByIds2StringListOperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleByIdsStringListOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Each versioned vehicle id lookup owns a single field with no Single or StringList
        ''' variant. This covers the 2 and 3 forms of getVehicleIdsByCarTypeManuIdModelIdCriteria
        ''' here and the plain and 2 forms of getVehicleIdsByCarTypeManuIdTerm next.
        ''' </summary>
        Private getVehicleIdsByCarTypeManuIdModelIdCriteria2OperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleIdsByCarTypeManuIdModelIdCriteria3OperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleIdsByCarTypeManuIdTermOperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleIdsByCarTypeManuIdTerm2OperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleIdsByKTypeNumberOperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleIdsByKeyNumberPlates3OperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleIdsByMarkOperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleIdsByMotorOperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleIdsByMotor2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The plain and 2 forms of getVehicleIdsByVendorId, like those of getVehicleIdsByMotor
        ''' above, are distinct fields even though their names differ only in the trailing digit.
        ''' </summary>
        Private getVehicleIdsByVendorIdOperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleIdsByVendorId2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Both versions of getVehicleManufacturers and of getVehicleModels keep their own field,
        ''' and the SoapInclude list carries a record type for each of the four.
        ''' </summary>
        Private getVehicleManufacturers2OperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleManufacturers3OperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleModels2OperationCompleted As System.Threading.SendOrPostCallback

        Private getVehicleModels3OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' This is the last callback field. The SoapInclude list names
        ''' VehicleSimplifiedSelection3Record and VehicleSimplifiedSelection4Record, while the only
        ''' field of that family ends in 2, so digits in field names and in included record type
        ''' names need not line up.
        ''' </summary>
        Private getVehicleSimplifiedSelection2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Starts as False for each new instance, so until class code sets it, nothing here tells
        ''' an explicit choice about default credentials apart from no choice. It is a separate
        ''' field from the UseDefaultCredentials property inherited through SoapHttpClientProtocol,
        ''' which holds the setting itself.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
    End Class

End Namespace
