' The completion delegates of TecdocToCatService's asynchronous calls: each event of the proxy
' (getXCompleted) is declared with getXCompletedEventHandler, which no file of the folder held.
Namespace TecDocProxy

    ''' <summary>
    ''' Handlers of this type are Subs, so the raiser gets no value back and the handler must keep
    ''' whatever the call delivered itself. It is the only delegate here whose call name does not
    ''' start with get.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub addDynamicAddressCompletedEventHandler(ByVal sender As Object, ByVal e As addDynamicAddressCompletedEventArgs)

    ''' <summary>
    ''' sender always arrives typed as Object. A handler that needs the raising proxy has to cast
    ''' it: DirectCast throws InvalidCastException if some other object was passed, while TryCast
    ''' gives Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleAccessoryList4CompletedEventHandler(ByVal sender As Object, ByVal e As getArticleAccessoryList4CompletedEventArgs)

    ''' <summary>
    ''' Across all these delegates, the second parameter is the only one whose type changes. Its
    ''' type is what ties a handler to the completion of one particular call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleDirectSearchAllNumbers2CompletedEventHandler(ByVal sender As Object, ByVal e As getArticleDirectSearchAllNumbers2CompletedEventArgs)

    ''' <summary>
    ''' getArticleDocuments and getArticleDocumentsByDocId, declared next, take separate argument
    ''' types. Through VB's relaxed delegate conversion, a method taking e As Object can still serve
    ''' both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As getArticleDocumentsCompletedEventArgs)

    ''' <summary>
    ''' Writing the same lambda again in RemoveHandler does not detach one added earlier, because
    ''' each lambda expression creates a new delegate. To remove it later, keep the delegate in a
    ''' variable of this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleDocumentsByDocIdCompletedEventHandler(ByVal sender As Object, ByVal e As getArticleDocumentsByDocIdCompletedEventArgs)

    ''' <summary>
    ''' VB also accepts a parameterless Sub for this delegate, dropping sender and e. That fits when
    ''' the handler only needs to know that the call has finished.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleHasAccessoryListCompletedEventHandler(ByVal sender As Object, ByVal e As getArticleHasAccessoryListCompletedEventArgs)

    ''' <summary>
    ''' This is the first of six getArticleIds handlers: versions 2 and 3, each in a plain, a Single
    ''' and a StringList form. Every one of them has its own argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleIds2CompletedEventHandler(ByVal sender As Object, ByVal e As getArticleIds2CompletedEventArgs)

    ''' <summary>
    ''' Passing this delegate and getArticleIds2CompletedEventHandler together to Delegate.Combine
    ''' throws ArgumentException, because they are different delegate types even though their names
    ''' are alike.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleIds2SingleCompletedEventHandler(ByVal sender As Object, ByVal e As getArticleIds2SingleCompletedEventArgs)

    ''' <summary>
    ''' When several handlers are attached, they run one after another in the order they were added.
    ''' An exception from one of them stops every handler after it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleIds2StringListCompletedEventHandler(ByVal sender As Object, ByVal e As getArticleIds2StringListCompletedEventArgs)

    ''' <summary>
    ''' Version 3 of getArticleIds has its own trio of handler types, separate from version 2's, so
    ''' code that moves between the versions has to change handler types as well.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleIds3CompletedEventHandler(ByVal sender As Object, ByVal e As getArticleIds3CompletedEventArgs)

    ''' <summary>
    ''' RaiseEvent on an event of this type does nothing while no handler is attached. Invoking a
    ''' delegate variable of this type directly while it is Nothing, however, throws
    ''' NullReferenceException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleIds3SingleCompletedEventHandler(ByVal sender As Object, ByVal e As getArticleIds3SingleCompletedEventArgs)

    ''' <summary>
    ''' A method declared with Handles for this event must take parameters that sender and e can
    ''' widen to, or take no parameters at all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleIds3StringListCompletedEventHandler(ByVal sender As Object, ByVal e As getArticleIds3StringListCompletedEventArgs)

    ''' <summary>
    ''' getArticleLinkedAllLinkingTarget2 and the Manufacturer form below share a stem, but neither
    ''' of them has a Single or StringList variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleLinkedAllLinkingTarget2CompletedEventHandler(ByVal sender As Object, ByVal e As getArticleLinkedAllLinkingTarget2CompletedEventArgs)

    ''' <summary>
    ''' AddHandler with AddressOf binds a delegate of this type to both the method and its object.
    ''' That object stays reachable for as long as the event keeps holding the handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleLinkedAllLinkingTargetManufacturerCompletedEventHandler(ByVal sender As Object, ByVal e As getArticleLinkedAllLinkingTargetManufacturerCompletedEventArgs)

    ''' <summary>
    ''' getArticleLinkedAllLinkingTargetsByIds2 is declared in two forms only, plain and Single,
    ''' unlike the three-form getArticleIds groups.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleLinkedAllLinkingTargetsByIds2CompletedEventHandler(ByVal sender As Object, ByVal e As getArticleLinkedAllLinkingTargetsByIds2CompletedEventArgs)

    ''' <summary>
    ''' Two delegates of this type are equal when they wrap the same method on the same object.
    ''' RemoveHandler with AddressOf relies on exactly that comparison to find what to detach.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticleLinkedAllLinkingTargetsByIds2SingleCompletedEventHandler(ByVal sender As Object, ByVal e As getArticleLinkedAllLinkingTargetsByIds2SingleCompletedEventArgs)

    ''' <summary>
    ''' The GeneratedCodeAttribute on each declaration only adds metadata for tools; removing it
    ''' would change nothing at run time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticlePartList2CompletedEventHandler(ByVal sender As Object, ByVal e As getArticlePartList2CompletedEventArgs)

    ''' <summary>
    ''' getArticlesByIds2 has only a plain handler, whereas getAssignedArticlesByIds2 just below
    ''' also has a Single one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getArticlesByIds2CompletedEventHandler(ByVal sender As Object, ByVal e As getArticlesByIds2CompletedEventArgs)

    ''' <summary>
    ''' The plain and Single getAssignedArticlesByIds2 handlers are separate types. Attaching one
    ''' named method to both requires its e parameter to be typed Object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAssignedArticlesByIds2CompletedEventHandler(ByVal sender As Object, ByVal e As getAssignedArticlesByIds2CompletedEventArgs)

    ''' <summary>
    ''' Invoking a delegate of this type is synchronous: the call returns only after every attached
    ''' handler has returned, so a slow handler holds up whatever raised the event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAssignedArticlesByIds2SingleCompletedEventHandler(ByVal sender As Object, ByVal e As getAssignedArticlesByIds2SingleCompletedEventArgs)

    ''' <summary>
    ''' These types are Public and declared at namespace level, so code outside TecDocProxy needs
    ''' that qualifier or an Imports of the namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxisConfigurationsCompletedEventHandler(ByVal sender As Object, ByVal e As getAxisConfigurationsCompletedEventArgs)

    ''' <summary>
    ''' The parameter names sender and e are not part of the type's identity, and a handler may give
    ''' its own parameters different names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleBrakeSizesCompletedEventHandler(ByVal sender As Object, ByVal e As getAxleBrakeSizesCompletedEventArgs)

    ''' <summary>
    ''' This is the first of five getAxleByIds handlers: plain, 2, 2Single, 2StringList and plain
    ''' StringList. Each is bound to a different argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleByIdsCompletedEventHandler(ByVal sender As Object, ByVal e As getAxleByIdsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleByIds2CompletedEventHandler(ByVal sender As Object, ByVal e As getAxleByIds2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleByIds2SingleCompletedEventHandler(ByVal sender As Object, ByVal e As getAxleByIds2SingleCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleByIds2StringListCompletedEventHandler(ByVal sender As Object, ByVal e As getAxleByIds2StringListCompletedEventArgs)

    ''' <summary>
    ''' This closes the getAxleByIds group. The StringList form here has no 2 in its name, which
    ''' sets it apart from 2StringList above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleByIdsStringListCompletedEventHandler(ByVal sender As Object, ByVal e As getAxleByIdsStringListCompletedEventArgs)

    ''' <summary>
    ''' e is passed ByVal, so reassigning e inside one handler is seen neither by the raiser nor by
    ''' the other handlers in the list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleIdByKeyNumberCompletedEventHandler(ByVal sender As Object, ByVal e As getAxleIdByKeyNumberCompletedEventArgs)

    ''' <summary>
    ''' Versions 2 and 3 of getAxleIdByTypeManCriteria each get a single handler, with no Single or
    ''' StringList forms.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleIdByTypeManCriteria2CompletedEventHandler(ByVal sender As Object, ByVal e As getAxleIdByTypeManCriteria2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleIdByTypeManCriteria3CompletedEventHandler(ByVal sender As Object, ByVal e As getAxleIdByTypeManCriteria3CompletedEventArgs)

    ''' <summary>
    ''' Calling GetInvocationList on an instance of this type returns the attached handlers one by
    ''' one, so a caller can run each inside its own Try block.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleKeyNumbersCompletedEventHandler(ByVal sender As Object, ByVal e As getAxleKeyNumbersCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleModelsCompletedEventHandler(ByVal sender As Object, ByVal e As getAxleModelsCompletedEventArgs)

    ''' <summary>
    ''' getAxleModels, getAxleStyles and getAxleTypes use unnumbered handler types, as getCountries
    ''' and getLanguages further down also do.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleStylesCompletedEventHandler(ByVal sender As Object, ByVal e As getAxleStylesCompletedEventArgs)

    ''' <summary>
    ''' A lambda written as Sub(s, e) and attached through this type takes the type of e from the
    ''' delegate, so the call's arguments can be used without a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxleTypesCompletedEventHandler(ByVal sender As Object, ByVal e As getAxleTypesCompletedEventArgs)

    ''' <summary>
    ''' The stem is spelled getAxlesManufacturers2, with a plural Axles. A reference to the handler
    ''' type has to match that spelling, or it names no declared type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getAxlesManufacturers2CompletedEventHandler(ByVal sender As Object, ByVal e As getAxlesManufacturers2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getBrandsForAssortmentCompletedEventHandler(ByVal sender As Object, ByVal e As getBrandsForAssortmentCompletedEventArgs)

    ''' <summary>
    ''' getChildNodesAllLinkingTarget2 and its ShortCut2 form are separate from the
    ''' getLinkedChildNodesAllLinkingTarget pair further down, whose names carry no version number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getChildNodesAllLinkingTarget2CompletedEventHandler(ByVal sender As Object, ByVal e As getChildNodesAllLinkingTarget2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getChildNodesAllLinkingTargetShortCut2CompletedEventHandler(ByVal sender As Object, ByVal e As getChildNodesAllLinkingTargetShortCut2CompletedEventArgs)

    ''' <summary>
    ''' Delegate types cannot be inherited from. A call with a different argument type therefore
    ''' needs a delegate of its own, not a subclass of an existing one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getChildNodesPatternCompletedEventHandler(ByVal sender As Object, ByVal e As getChildNodesPatternCompletedEventArgs)

    ''' <summary>
    ''' A Shared method can be attached as well. The resulting delegate then has no target object
    ''' and keeps no instance alive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getConstructionTypesCompletedEventHandler(ByVal sender As Object, ByVal e As getConstructionTypesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCoordinatesByArticleDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As getCoordinatesByArticleDocumentCompletedEventArgs)

    ''' <summary>
    ''' Attaching the same method twice adds two entries to the list, and it then runs twice. Each
    ''' RemoveHandler takes out only one entry, the last one added.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCountriesCompletedEventHandler(ByVal sender As Object, ByVal e As getCountriesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCountryGroupsCompletedEventHandler(ByVal sender As Object, ByVal e As getCountryGroupsCompletedEventArgs)

    ''' <summary>
    ''' getCriteria2 is the only criteria handler whose call name carries a version number; the
    ''' criteria groups after it have none.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteria2CompletedEventHandler(ByVal sender As Object, ByVal e As getCriteria2CompletedEventArgs)

    ''' <summary>
    ''' This is the first of three getCriteriaAttributesByCriteriaArticles handlers: plain, Single
    ''' and StringList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaAttributesByCriteriaArticlesCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaAttributesByCriteriaArticlesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaAttributesByCriteriaArticlesSingleCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaAttributesByCriteriaArticlesSingleCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaAttributesByCriteriaArticlesStringListCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaAttributesByCriteriaArticlesStringListCompletedEventArgs)

    ''' <summary>
    ''' This begins the largest group here, nine getCriteriaFilterArticlesByValues handlers. The
    ''' plain, Interval and Numeric calls each come in a plain, a Single and a StringList form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaFilterArticlesByValuesCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaFilterArticlesByValuesCompletedEventArgs)

    ''' <summary>
    ''' The group does not follow the plain, Single, StringList order. The Interval and Numeric
    ''' forms come first, and the plain call's Single and StringList handlers come last.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaFilterArticlesByValuesIntervalCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaFilterArticlesByValuesIntervalCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaFilterArticlesByValuesIntervalSingleCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaFilterArticlesByValuesIntervalSingleCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaFilterArticlesByValuesIntervalStringListCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaFilterArticlesByValuesIntervalStringListCompletedEventArgs)

    ''' <summary>
    ''' With Option Strict On, a handler whose e parameter is narrower than this delegate's argument
    ''' type is rejected. Wider parameter types, or no parameters at all, are still allowed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaFilterArticlesByValuesNumericCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaFilterArticlesByValuesNumericCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaFilterArticlesByValuesNumericSingleCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaFilterArticlesByValuesNumericSingleCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaFilterArticlesByValuesNumericStringListCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaFilterArticlesByValuesNumericStringListCompletedEventArgs)

    ''' <summary>
    ''' This is the Single handler of the plain getCriteriaFilterArticlesByValues call, declared
    ''' after all of the Numeric forms.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaFilterArticlesByValuesSingleCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaFilterArticlesByValuesSingleCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCriteriaFilterArticlesByValuesStringListCompletedEventHandler(ByVal sender As Object, ByVal e As getCriteriaFilterArticlesByValuesStringListCompletedEventArgs)

    ''' <summary>
    ''' getCsgDocumentDataByArticleId2 has a version number and getCsgDocumentsByArticleId does not;
    ''' each has one handler type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCsgDocumentDataByArticleId2CompletedEventHandler(ByVal sender As Object, ByVal e As getCsgDocumentDataByArticleId2CompletedEventArgs)

    ''' <summary>
    ''' Nothing in this type fixes which thread a handler runs on. That is decided by whatever code
    ''' raises the event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getCsgDocumentsByArticleIdCompletedEventHandler(ByVal sender As Object, ByVal e As getCsgDocumentsByArticleIdCompletedEventArgs)

    ''' <summary>
    ''' There are three getDirectArticlesByIds2 handlers, plain, Single and StringList, following
    ''' the getArticleIds pattern but with no version 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getDirectArticlesByIds2CompletedEventHandler(ByVal sender As Object, ByVal e As getDirectArticlesByIds2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getDirectArticlesByIds2SingleCompletedEventHandler(ByVal sender As Object, ByVal e As getDirectArticlesByIds2SingleCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getDirectArticlesByIds2StringListCompletedEventHandler(ByVal sender As Object, ByVal e As getDirectArticlesByIds2StringListCompletedEventArgs)

    ''' <summary>
    ''' The type's Invoke method has exactly this signature, so d(sender, e) and d.Invoke(sender, e)
    ''' make the same call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getEngineIdsByTecDocEngineNoCompletedEventHandler(ByVal sender As Object, ByVal e As getEngineIdsByTecDocEngineNoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getFuelTypesCompletedEventHandler(ByVal sender As Object, ByVal e As getFuelTypesCompletedEventArgs)

    ''' <summary>
    ''' These are eight getGenericArticlesByManufacturer handlers across versions 4, 5 and 6.
    ''' Versions 4 and 6 have plain, Single and StringList forms; version 5 has plain and Single
    ''' only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getGenericArticlesByManufacturer4CompletedEventHandler(ByVal sender As Object, ByVal e As getGenericArticlesByManufacturer4CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getGenericArticlesByManufacturer4SingleCompletedEventHandler(ByVal sender As Object, ByVal e As getGenericArticlesByManufacturer4SingleCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getGenericArticlesByManufacturer4StringListCompletedEventHandler(ByVal sender As Object, ByVal e As getGenericArticlesByManufacturer4StringListCompletedEventArgs)

    ''' <summary>
    ''' Version 5 comes in two forms only, so code that expects a StringList handler for every
    ''' version of this call will not compile against it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getGenericArticlesByManufacturer5CompletedEventHandler(ByVal sender As Object, ByVal e As getGenericArticlesByManufacturer5CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getGenericArticlesByManufacturer5SingleCompletedEventHandler(ByVal sender As Object, ByVal e As getGenericArticlesByManufacturer5SingleCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getGenericArticlesByManufacturer6CompletedEventHandler(ByVal sender As Object, ByVal e As getGenericArticlesByManufacturer6CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getGenericArticlesByManufacturer6SingleCompletedEventHandler(ByVal sender As Object, ByVal e As getGenericArticlesByManufacturer6SingleCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getGenericArticlesByManufacturer6StringListCompletedEventHandler(ByVal sender As Object, ByVal e As getGenericArticlesByManufacturer6StringListCompletedEventArgs)

    ''' <summary>
    ''' DynamicInvoke on an instance of this type checks its arguments only at run time. It throws
    ''' ArgumentException when the second one is not this call's argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getKeyValuesForTraderModeCompletedEventHandler(ByVal sender As Object, ByVal e As getKeyValuesForTraderModeCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getLanguagesCompletedEventHandler(ByVal sender As Object, ByVal e As getLanguagesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getLinkedChildNodesAllLinkingTargetCompletedEventHandler(ByVal sender As Object, ByVal e As getLinkedChildNodesAllLinkingTargetCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getLinkedChildNodesAllLinkingTargetShortCutCompletedEventHandler(ByVal sender As Object, ByVal e As getLinkedChildNodesAllLinkingTargetShortCutCompletedEventArgs)

    ''' <summary>
    ''' An Async Sub lambda fits this type, since the delegate returns nothing. Exceptions raised
    ''' after its first Await no longer reach the code that raised the event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getLinkedShortCutsCompletedEventHandler(ByVal sender As Object, ByVal e As getLinkedShortCutsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getLoadCompletedEventHandler(ByVal sender As Object, ByVal e As getLoadCompletedEventArgs)

    ''' <summary>
    ''' Moving from getManufacturerInfosById to version 2 means changing both the handler type and
    ''' the declared type of the handler's e parameter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getManufacturerInfosByIdCompletedEventHandler(ByVal sender As Object, ByVal e As getManufacturerInfosByIdCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getManufacturerInfosById2CompletedEventHandler(ByVal sender As Object, ByVal e As getManufacturerInfosById2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMarkByIdCompletedEventHandler(ByVal sender As Object, ByVal e As getMarkByIdCompletedEventArgs)

    ''' <summary>
    ''' There are five getMotorByIds handlers, laid out like the getAxleByIds and getVehicleByIds
    ''' groups: plain, 2, 2Single, 2StringList, StringList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMotorByIdsCompletedEventHandler(ByVal sender As Object, ByVal e As getMotorByIdsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMotorByIds2CompletedEventHandler(ByVal sender As Object, ByVal e As getMotorByIds2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMotorByIds2SingleCompletedEventHandler(ByVal sender As Object, ByVal e As getMotorByIds2SingleCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMotorByIds2StringListCompletedEventHandler(ByVal sender As Object, ByVal e As getMotorByIds2StringListCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMotorByIdsStringListCompletedEventHandler(ByVal sender As Object, ByVal e As getMotorByIdsStringListCompletedEventArgs)

    ''' <summary>
    ''' getMotorIdsByManuIdCriteria exists both unnumbered and as version 2, with one handler for
    ''' each.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMotorIdsByManuIdCriteriaCompletedEventHandler(ByVal sender As Object, ByVal e As getMotorIdsByManuIdCriteriaCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMotorIdsByManuIdCriteria2CompletedEventHandler(ByVal sender As Object, ByVal e As getMotorIdsByManuIdCriteria2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMotorManufacturers2CompletedEventHandler(ByVal sender As Object, ByVal e As getMotorManufacturers2CompletedEventArgs)

    ''' <summary>
    ''' getMotorsByCarTypeManuIdTerm, with Motors in the plural, is a different stem from
    ''' getMotorByIds. Its unnumbered call and version 2 each get a handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMotorsByCarTypeManuIdTermCompletedEventHandler(ByVal sender As Object, ByVal e As getMotorsByCarTypeManuIdTermCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getMotorsByCarTypeManuIdTerm2CompletedEventHandler(ByVal sender As Object, ByVal e As getMotorsByCarTypeManuIdTerm2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getPegasusVersionInfoCompletedEventHandler(ByVal sender As Object, ByVal e As getPegasusVersionInfoCompletedEventArgs)

    ''' <summary>
    ''' VB matches type names regardless of case, so these lower-case-first names may be written in
    ''' any casing. For the same reason, two types here cannot differ only in case.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getRequiredAttributesCompletedEventHandler(ByVal sender As Object, ByVal e As getRequiredAttributesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getShortCuts2CompletedEventHandler(ByVal sender As Object, ByVal e As getShortCuts2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getTargetCompletedEventHandler(ByVal sender As Object, ByVal e As getTargetCompletedEventArgs)

    ''' <summary>
    ''' Each declaration is a complete type that depends on none of the others, so their order has
    ''' no effect.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getThumbnailByArticleIdCompletedEventHandler(ByVal sender As Object, ByVal e As getThumbnailByArticleIdCompletedEventArgs)

    ''' <summary>
    ''' There are five getVehicleByIds handlers following the same plain, 2, 2Single, 2StringList,
    ''' StringList pattern as the axle and motor groups.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleByIdsCompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleByIdsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleByIds2CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleByIds2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleByIds2SingleCompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleByIds2SingleCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleByIds2StringListCompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleByIds2StringListCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleByIdsStringListCompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleByIdsStringListCompletedEventArgs)

    ''' <summary>
    ''' Versions 2 and 3 of getVehicleIdsByCarTypeManuIdModelIdCriteria come here, followed by the
    ''' unnumbered and version 2 getVehicleIdsByCarTypeManuIdTerm: four distinct handler types in
    ''' all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleIdsByCarTypeManuIdModelIdCriteria2CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleIdsByCarTypeManuIdModelIdCriteria2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleIdsByCarTypeManuIdModelIdCriteria3CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleIdsByCarTypeManuIdModelIdCriteria3CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleIdsByCarTypeManuIdTermCompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleIdsByCarTypeManuIdTermCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleIdsByCarTypeManuIdTerm2CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleIdsByCarTypeManuIdTerm2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleIdsByKTypeNumberCompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleIdsByKTypeNumberCompletedEventArgs)

    ''' <summary>
    ''' getVehicleIdsByKeyNumberPlates has a handler only for version 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleIdsByKeyNumberPlates3CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleIdsByKeyNumberPlates3CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleIdsByMarkCompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleIdsByMarkCompletedEventArgs)

    ''' <summary>
    ''' getVehicleIdsByMotor, getVehicleIdsByVendorId and getVendorIds each come as an unnumbered
    ''' call plus a version 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleIdsByMotorCompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleIdsByMotorCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleIdsByMotor2CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleIdsByMotor2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleIdsByVendorIdCompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleIdsByVendorIdCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleIdsByVendorId2CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleIdsByVendorId2CompletedEventArgs)

    ''' <summary>
    ''' getVehicleManufacturers and getVehicleModels have handlers for versions 2 and 3 only, with
    ''' no unnumbered one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleManufacturers2CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleManufacturers2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleManufacturers3CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleManufacturers3CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleModels2CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleModels2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleModels3CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleModels3CompletedEventArgs)

    ''' <summary>
    ''' getVehicleSimplifiedSelection runs to three versions, 2, 3 and 4, like the 4, 5 and 6 of
    ''' getGenericArticlesByManufacturer, but it has no Single or StringList forms.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleSimplifiedSelection2CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleSimplifiedSelection2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleSimplifiedSelection3CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleSimplifiedSelection3CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVehicleSimplifiedSelection4CompletedEventHandler(ByVal sender As Object, ByVal e As getVehicleSimplifiedSelection4CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVendorIdsCompletedEventHandler(ByVal sender As Object, ByVal e As getVendorIdsCompletedEventArgs)

    ''' <summary>
    ''' Like every delegate here, this one takes sender As Object and its own call's argument type,
    ''' so a handler attached to it is bound to that one call's completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getVendorIds2CompletedEventHandler(ByVal sender As Object, ByVal e As getVendorIds2CompletedEventArgs)

End Namespace
