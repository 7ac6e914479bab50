' Declares the completion events of a SOAP client proxy that inherits SoapHttpClientProtocol and
' is split across partial class files. Each event has its own delegate type, so a handler receives
' the argument shape for that one operation. A handler must be attached with AddHandler or
' WithEvents before the event is raised, because a VB event reaches only its current subscribers
' and is silently skipped when it has none.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy

    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The linking-target events come as a plain form and a ShortCut form, each with its own
        ''' delegate, so subscribing to one does not deliver the other.
        ''' </summary>
        Public Event getChildNodesAllLinkingTarget2Completed As getChildNodesAllLinkingTarget2CompletedEventHandler

        Public Event getChildNodesAllLinkingTargetShortCut2Completed As getChildNodesAllLinkingTargetShortCut2CompletedEventHandler

        Public Event getChildNodesPatternCompleted As getChildNodesPatternCompletedEventHandler

        Public Event getConstructionTypesCompleted As getConstructionTypesCompletedEventHandler

        Public Event getCoordinatesByArticleDocumentCompleted As getCoordinatesByArticleDocumentCompletedEventHandler

        Public Event getCountriesCompleted As getCountriesCompletedEventHandler

        Public Event getCountryGroupsCompleted As getCountryGroupsCompletedEventHandler

        ''' <summary>
        ''' Each criteria event, including this one, is a separate member, so code listening for one
        ''' criteria result gets nothing from the others.
        ''' </summary>
        Public Event getCriteria2Completed As getCriteria2CompletedEventHandler

        ''' <summary>
        ''' The Single and StringList variants are distinct events from their base form, and a
        ''' handler must be attached to each variant it needs.
        ''' </summary>
        Public Event getCriteriaAttributesByCriteriaArticlesCompleted As getCriteriaAttributesByCriteriaArticlesCompletedEventHandler

        Public Event getCriteriaAttributesByCriteriaArticlesSingleCompleted As getCriteriaAttributesByCriteriaArticlesSingleCompletedEventHandler

        Public Event getCriteriaAttributesByCriteriaArticlesStringListCompleted As getCriteriaAttributesByCriteriaArticlesStringListCompletedEventHandler

        ''' <summary>
        ''' From here through getCriteriaFilterArticlesByValuesStringListCompleted, nine events
        ''' cover the plain, Interval and Numeric filter families, each as a base, Single and
        ''' StringList form.
        ''' </summary>
        Public Event getCriteriaFilterArticlesByValuesCompleted As getCriteriaFilterArticlesByValuesCompletedEventHandler

        Public Event getCriteriaFilterArticlesByValuesIntervalCompleted As getCriteriaFilterArticlesByValuesIntervalCompletedEventHandler

        Public Event getCriteriaFilterArticlesByValuesIntervalSingleCompleted As getCriteriaFilterArticlesByValuesIntervalSingleCompletedEventHandler

        Public Event getCriteriaFilterArticlesByValuesIntervalStringListCompleted As getCriteriaFilterArticlesByValuesIntervalStringListCompletedEventHandler

        Public Event getCriteriaFilterArticlesByValuesNumericCompleted As getCriteriaFilterArticlesByValuesNumericCompletedEventHandler

        Public Event getCriteriaFilterArticlesByValuesNumericSingleCompleted As getCriteriaFilterArticlesByValuesNumericSingleCompletedEventHandler

        Public Event getCriteriaFilterArticlesByValuesNumericStringListCompleted As getCriteriaFilterArticlesByValuesNumericStringListCompletedEventHandler

        Public Event getCriteriaFilterArticlesByValuesSingleCompleted As getCriteriaFilterArticlesByValuesSingleCompletedEventHandler

        Public Event getCriteriaFilterArticlesByValuesStringListCompleted As getCriteriaFilterArticlesByValuesStringListCompletedEventHandler

        Public Event getCsgDocumentDataByArticleId2Completed As getCsgDocumentDataByArticleId2CompletedEventHandler

        Public Event getCsgDocumentsByArticleIdCompleted As getCsgDocumentsByArticleIdCompletedEventHandler

        ''' <summary>
        ''' The direct-article events follow the same pattern of base, Single and StringList forms
        ''' with matching delegate types.
        ''' </summary>
        Public Event getDirectArticlesByIds2Completed As getDirectArticlesByIds2CompletedEventHandler

        Public Event getDirectArticlesByIds2SingleCompleted As getDirectArticlesByIds2SingleCompletedEventHandler

        Public Event getDirectArticlesByIds2StringListCompleted As getDirectArticlesByIds2StringListCompletedEventHandler

        Public Event getEngineIdsByTecDocEngineNoCompleted As getEngineIdsByTecDocEngineNoCompletedEventHandler

        Public Event getFuelTypesCompleted As getFuelTypesCompletedEventHandler

        ''' <summary>
        ''' The manufacturer events span versions 4, 5 and 6; versions 4 and 6 each have base,
        ''' Single and StringList forms.
        ''' </summary>
        Public Event getGenericArticlesByManufacturer4Completed As getGenericArticlesByManufacturer4CompletedEventHandler

        Public Event getGenericArticlesByManufacturer4SingleCompleted As getGenericArticlesByManufacturer4SingleCompletedEventHandler

        Public Event getGenericArticlesByManufacturer4StringListCompleted As getGenericArticlesByManufacturer4StringListCompletedEventHandler

        ''' <summary>
        ''' Version 5 declares only base and Single forms, so no StringList completion exists for it
        ''' here.
        ''' </summary>
        Public Event getGenericArticlesByManufacturer5Completed As getGenericArticlesByManufacturer5CompletedEventHandler

        Public Event getGenericArticlesByManufacturer5SingleCompleted As getGenericArticlesByManufacturer5SingleCompletedEventHandler

        Public Event getGenericArticlesByManufacturer6Completed As getGenericArticlesByManufacturer6CompletedEventHandler

        Public Event getGenericArticlesByManufacturer6SingleCompleted As getGenericArticlesByManufacturer6SingleCompletedEventHandler

        Public Event getGenericArticlesByManufacturer6StringListCompleted As getGenericArticlesByManufacturer6StringListCompletedEventHandler

        ''' <summary>
        ''' The remaining lookup events have a single form each, with no Single or StringList
        ''' variants.
        ''' </summary>
        Public Event getKeyValuesForTraderModeCompleted As getKeyValuesForTraderModeCompletedEventHandler

        Public Event getLanguagesCompleted As getLanguagesCompletedEventHandler

    End Class

End Namespace
