Option Strict On
Option Explicit On


Namespace TecDocProxy
    
    <System.Xml.Serialization.SoapIncludeAttribute(GetType(AxisConfigurationsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleBrakeSizesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleByCarIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleByIdsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleByIds2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleDetailsByIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleKeyNumbersRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleModelsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleStylesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleTypesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleWheelbasesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleIdByKeyNumberRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleIdByTypeManCriteria2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxleIdByTypeManCriteria3Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AxlesManufacturers2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(BrandsForAssortmentRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(WheelBasesByCarIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(KeyValuesForTraderModeRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ChildNodesAllLinkingTarget2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ChildNodesAllLinkingTargetShortCut2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ChildNodesPatternRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ConstructionTypesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CoordinatesByArticleDocumentRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CountriesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CountryGroupsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CriteriaFilterArticlesByValuesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CriteriaFilterArticlesByValuesNumericRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CriteriaFilterArticlesByValuesIntervalRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(Criteria2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CriteriaAttributesByCriteriaArticlesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(SecondaryTypesByCarIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CsgDocumentDataByArticleId2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CsgDocumentsByArticleIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CabsByCarIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(DynamicAddressRequestSrc)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(DynamicAddressResponseSrc)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(EngineIdsByTecDocEngineNoRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MotorCodesByCarIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(FuelTypesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleAccessoryList4Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(GenericArticlesByManufacturer4Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(GenericArticlesByManufacturer5Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(GenericArticlesByManufacturer6Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleAccessoryImmediateAttributsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(LanguagesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MarkByIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MainArticlesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleDirectSearchAllNumbersRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(EanNumbersRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleHasAccessoryListRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ImmediateAttributsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ImmediateAttributsLinkedElementsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ImmediateInfosRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleIds2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleIds3Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleIdPair)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticlesByIds2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticlePartList2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AssignedArticleAttributsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(AssignedArticleInfosRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleDocumentsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleLinkedAllLinkingTargetRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleLinkedAllLinkingTargetManufacturerRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(LinkedArticlePair)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleLinkedAllLinkingTargetsByIds2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleLinkedVehiclesByIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleOENumbersRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(UsageNumbersRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ShortCuts2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ManufacturerInfosByIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ManufacturerInfosById2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticlePricesNormalAustauschRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticlePricesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ReplacedByNumbersRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ReplacedNumbersRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MotorByIdsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MotorByIds2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ArticleLinkedMotorsByIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MotorIdsByManuIdCriteria2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MotorIdsByManuIdCriteriaRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MotorManufacturers2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MotorsByCarTypeManuIdTermRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MotorsByCarTypeManuIdTerm2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VersionInfoRequestSrc)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(RequiredAttributesRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(ThumbnailByArticleIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleByIdsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleByIds2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleIdsByCarTypeManuIdModelIdCriteria2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleIdsByCarTypeManuIdModelIdCriteria3Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleIdsByCarTypeManuIdTermRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleIdsByCarTypeManuIdTerm2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleIdsByKTypeNumberRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleIdsByKeyNumberPlates3Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleIdsByMarkRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleIdsByMotorRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleIdsByMotor2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleIdsByVendorIdRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleIdsByVendorId2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleModels2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleModels3Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleManufacturers2Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleManufacturers3Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleSimplifiedSelection3Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VehicleSimplifiedSelection4Record)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VendorIdsRecord)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VendorIds2Record))>  _
    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event getLinkedChildNodesAllLinkingTargetCompleted As getLinkedChildNodesAllLinkingTargetCompletedEventHandler
        
        '''<remarks/>
        Public Event getLinkedChildNodesAllLinkingTargetShortCutCompleted As getLinkedChildNodesAllLinkingTargetShortCutCompletedEventHandler
        
        '''<remarks/>
        Public Event getLinkedShortCutsCompleted As getLinkedShortCutsCompletedEventHandler
        
        '''<remarks/>
        Public Event getManufacturerInfosByIdCompleted As getManufacturerInfosByIdCompletedEventHandler
        
        '''<remarks/>
        Public Event getManufacturerInfosById2Completed As getManufacturerInfosById2CompletedEventHandler
        
        '''<remarks/>
        Public Event getMarkByIdCompleted As getMarkByIdCompletedEventHandler
        
        '''<remarks/>
        Public Event getMotorByIdsCompleted As getMotorByIdsCompletedEventHandler
        
        '''<remarks/>
        Public Event getMotorByIds2Completed As getMotorByIds2CompletedEventHandler
        
        '''<remarks/>
        Public Event getMotorByIds2SingleCompleted As getMotorByIds2SingleCompletedEventHandler
        
        '''<remarks/>
        Public Event getMotorByIds2StringListCompleted As getMotorByIds2StringListCompletedEventHandler
        
        '''<remarks/>
        Public Event getMotorByIdsStringListCompleted As getMotorByIdsStringListCompletedEventHandler
        
        '''<remarks/>
        Public Event getMotorIdsByManuIdCriteriaCompleted As getMotorIdsByManuIdCriteriaCompletedEventHandler
        
        '''<remarks/>
        Public Event getMotorIdsByManuIdCriteria2Completed As getMotorIdsByManuIdCriteria2CompletedEventHandler
        
        '''<remarks/>
        Public Event getMotorManufacturers2Completed As getMotorManufacturers2CompletedEventHandler
        
        '''<remarks/>
        Public Event getMotorsByCarTypeManuIdTermCompleted As getMotorsByCarTypeManuIdTermCompletedEventHandler
        
        '''<remarks/>
        Public Event getMotorsByCarTypeManuIdTerm2Completed As getMotorsByCarTypeManuIdTerm2CompletedEventHandler
        
        '''<remarks/>
        Public Event getPegasusVersionInfoCompleted As getPegasusVersionInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event getRequiredAttributesCompleted As getRequiredAttributesCompletedEventHandler
        
        '''<remarks/>
        Public Event getShortCuts2Completed As getShortCuts2CompletedEventHandler
        
        '''<remarks/>
        Public Event getThumbnailByArticleIdCompleted As getThumbnailByArticleIdCompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleByIdsCompleted As getVehicleByIdsCompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleByIds2Completed As getVehicleByIds2CompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleByIds2SingleCompleted As getVehicleByIds2SingleCompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleByIds2StringListCompleted As getVehicleByIds2StringListCompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleByIdsStringListCompleted As getVehicleByIdsStringListCompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleIdsByCarTypeManuIdModelIdCriteria2Completed As getVehicleIdsByCarTypeManuIdModelIdCriteria2CompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleIdsByCarTypeManuIdModelIdCriteria3Completed As getVehicleIdsByCarTypeManuIdModelIdCriteria3CompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleIdsByCarTypeManuIdTermCompleted As getVehicleIdsByCarTypeManuIdTermCompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleIdsByCarTypeManuIdTerm2Completed As getVehicleIdsByCarTypeManuIdTerm2CompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleIdsByKTypeNumberCompleted As getVehicleIdsByKTypeNumberCompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleIdsByKeyNumberPlates3Completed As getVehicleIdsByKeyNumberPlates3CompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleIdsByMarkCompleted As getVehicleIdsByMarkCompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleIdsByMotorCompleted As getVehicleIdsByMotorCompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleIdsByMotor2Completed As getVehicleIdsByMotor2CompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleIdsByVendorIdCompleted As getVehicleIdsByVendorIdCompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleIdsByVendorId2Completed As getVehicleIdsByVendorId2CompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleManufacturers2Completed As getVehicleManufacturers2CompletedEventHandler
        
        '''<remarks/>
        Public Event getVehicleManufacturers3Completed As getVehicleManufacturers3CompletedEventHandler
        
    End Class
    
End Namespace
