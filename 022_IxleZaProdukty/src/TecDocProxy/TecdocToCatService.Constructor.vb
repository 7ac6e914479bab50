' Configures a SOAP client proxy for a remote catalogue service and keeps its credential setting
' consistent with the endpoint address. The constructor reads the endpoint from application
' settings. For a local file-system endpoint it switches on the current user's default
' credentials. The shadowed Url and UseDefaultCredentials properties share a flag that records
' whether credentials were chosen by a caller rather than by the constructor. A series of
' completion events, one per service operation, lets callers subscribe to finished calls.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Url is assigned before the credential branch, so the branch tests the configured
        ''' endpoint rather than an empty base address.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' This goes through the shadowed Url setter below, not straight to the base property,
            ' so the credential check in that setter runs here too.
            Me.Url = Global.IxleZa.Produkty.My.MySettings.Default.IxleZa_Produkty_TecDocProxy_TecdocToCatService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Needed after the line above, because assigning UseDefaultCredentials through the
                ' shadowed property sets the flag to true; resetting it marks the choice as
                ' automatic so a later Url change may undo it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Marking a remote endpoint's credentials as explicit makes the Url setter leave
                ' UseDefaultCredentials untouched on every later address change.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving from a local endpoint to a remote one can drop
        ''' credentials that the constructor turned on by itself.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: the base URL is local, the flag is false and the new value is not
                ' local, so default credentials are switched off. If a caller had assigned
                ' UseDefaultCredentials, the flag is true and the setting is kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through this property counts as the caller's own choice, which stops the
        ''' Url setter from overriding it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each event uses its own handler delegate type, so subscribers receive arguments specific
        ''' to that operation.
        ''' </summary>
        Public Event getTargetCompleted As getTargetCompletedEventHandler
        
        Public Event getLoadCompleted As getLoadCompletedEventHandler
        
        Public Event addDynamicAddressCompleted As addDynamicAddressCompletedEventHandler
        
        Public Event getArticleAccessoryList4Completed As getArticleAccessoryList4CompletedEventHandler
        
        Public Event getArticleDirectSearchAllNumbers2Completed As getArticleDirectSearchAllNumbers2CompletedEventHandler
        
        Public Event getArticleDocumentsCompleted As getArticleDocumentsCompletedEventHandler
        
        Public Event getArticleDocumentsByDocIdCompleted As getArticleDocumentsByDocIdCompletedEventHandler
        
        Public Event getArticleHasAccessoryListCompleted As getArticleHasAccessoryListCompletedEventHandler
        
        Public Event getArticleIds2Completed As getArticleIds2CompletedEventHandler
        
        Public Event getArticleIds2SingleCompleted As getArticleIds2SingleCompletedEventHandler
        
        Public Event getArticleIds2StringListCompleted As getArticleIds2StringListCompletedEventHandler
        
        Public Event getArticleIds3Completed As getArticleIds3CompletedEventHandler
        
        Public Event getArticleIds3SingleCompleted As getArticleIds3SingleCompletedEventHandler
        
        Public Event getArticleIds3StringListCompleted As getArticleIds3StringListCompletedEventHandler
        
        Public Event getArticleLinkedAllLinkingTarget2Completed As getArticleLinkedAllLinkingTarget2CompletedEventHandler
        
        Public Event getArticleLinkedAllLinkingTargetManufacturerCompleted As getArticleLinkedAllLinkingTargetManufacturerCompletedEventHandler
        
        Public Event getArticleLinkedAllLinkingTargetsByIds2Completed As getArticleLinkedAllLinkingTargetsByIds2CompletedEventHandler
        
        Public Event getArticleLinkedAllLinkingTargetsByIds2SingleCompleted As getArticleLinkedAllLinkingTargetsByIds2SingleCompletedEventHandler
        
        Public Event getArticlePartList2Completed As getArticlePartList2CompletedEventHandler
        
        Public Event getArticlesByIds2Completed As getArticlesByIds2CompletedEventHandler
        
        Public Event getAssignedArticlesByIds2Completed As getAssignedArticlesByIds2CompletedEventHandler
        
        Public Event getAssignedArticlesByIds2SingleCompleted As getAssignedArticlesByIds2SingleCompletedEventHandler
        
        Public Event getAxisConfigurationsCompleted As getAxisConfigurationsCompletedEventHandler
        
        Public Event getAxleBrakeSizesCompleted As getAxleBrakeSizesCompletedEventHandler
        
        Public Event getAxleByIdsCompleted As getAxleByIdsCompletedEventHandler
        
        Public Event getAxleByIds2Completed As getAxleByIds2CompletedEventHandler
        
        Public Event getAxleByIds2SingleCompleted As getAxleByIds2SingleCompletedEventHandler
        
        Public Event getAxleByIds2StringListCompleted As getAxleByIds2StringListCompletedEventHandler
        
        Public Event getAxleByIdsStringListCompleted As getAxleByIdsStringListCompletedEventHandler
        
        Public Event getAxleIdByKeyNumberCompleted As getAxleIdByKeyNumberCompletedEventHandler
        
        Public Event getAxleIdByTypeManCriteria2Completed As getAxleIdByTypeManCriteria2CompletedEventHandler
        
        Public Event getAxleIdByTypeManCriteria3Completed As getAxleIdByTypeManCriteria3CompletedEventHandler
        
        Public Event getAxleKeyNumbersCompleted As getAxleKeyNumbersCompletedEventHandler
        
        Public Event getAxleModelsCompleted As getAxleModelsCompletedEventHandler
        
        Public Event getAxleStylesCompleted As getAxleStylesCompletedEventHandler
        
        Public Event getAxleTypesCompleted As getAxleTypesCompletedEventHandler
        
        Public Event getAxlesManufacturers2Completed As getAxlesManufacturers2CompletedEventHandler
        
        ''' <summary>
        ''' Like the events above, this is only a declaration, so callers attach handlers with
        ''' AddHandler or a WithEvents field.
        ''' </summary>
        Public Event getBrandsForAssortmentCompleted As getBrandsForAssortmentCompletedEventHandler
        
    End Class
    
End Namespace
