' Declares the contract through which a caller reaches the back end for orders, login and per-user
' settings, catalog search and item detail, the basket, invoices and delivery notes, shipping
' packages, content pages, registration and per-partner settings. Many members are keyed by
' integer partner and branch IDs, and many take a GlobalSettingClass and a UserSettingClass.
' SettingUser itself needs a GlobalSettingClass, so the global setting is read first and then
' passed along. Catalog members produce a WebCatalogResult that other members take back in and
' return enriched, so results move through several calls in turn. The interface also nests the
' result types and the enum that its own members return, so implementers and callers share them
' through the interface name.
Imports System.Drawing
Imports InterfaceDefinition.RALMETEC
Imports InterfaceDefinition.RALMETECBasket
Imports InterfaceDefinition.RALMETECCurrency
Imports InterfaceDefinition.RALMETECFinance
Imports InterfaceDefinition.RALMETECInformation
Imports InterfaceDefinition.RALMETECNews
Imports InterfaceDefinition.RALMETECPartners
Imports InterfaceDefinition.RALMETECSetting
Imports InterfaceDefinition.RALMETECWorldRegions
Imports InterfaceDefinition.Enums
Imports InterfaceDefinition.ClassesWS
Imports InterfaceDefinition.RALMETECAdministrator
Imports InterfaceDefinition.RALMETECBonusSystem
Imports InterfaceDefinition.Marketing
Imports InterfaceDefinition.Marketing.CenoveAkce
Imports InterfaceDefinition.RALMETECLaximo
Imports InterfaceDefinition.WSExchange

''' <summary>
''' An implementing class must supply every member declared here, including each overload of the
''' same name. The nested types at the end are not members to implement; code refers to them as
''' IxlezaWEB2Interface.LogInResponse and so on.
''' </summary>
Public Interface IxlezaWEB2Interface
#Region "Order"
    ''' <summary>
    ''' Takes no partner or session argument, so anything the header is tied to must come from the
    ''' implementing instance. The Integer it returns has the same type as the OrderID that
    ''' DropOrderHeader takes and as OrderCreate's optional OrderID.
    ''' </summary>
    Function CreateOrderHeader() As Integer
    Function DropOrderHeader(ByVal OrderID As Integer) As Boolean
#End Region

    ''' <summary>
    ''' PartnerID is typed Object, so the compiler accepts any value here, Nothing included, and no
    ''' conversion to Integer happens at the call site. GetBonus, GetBonusContract and
    ''' GetActionProgress take their partner ID the same way.
    ''' </summary>
    Function GetUserNationality(ByVal PartnerID As Object) As String

    ''' <summary>
    ''' Returns the same SearchLinks2 type as SearchLinksByType2 and takes the same single Boolean.
    ''' The parameterless SearchLinks property returns the separate SearchLinks type instead.
    ''' </summary>
    Function SearchCustomLinks(ByVal registeredUser As Boolean) As SearchLinks2

    ''' <summary>
    ''' Marked Default, so on a variable typed as this interface the expression x(langID) reads this
    ''' property without naming it. A default property must take a parameter, which langID supplies.
    ''' TradingTerms(langID) further down has the same parameter shape but a different name and is
    ''' not the default.
    ''' </summary>
    Default ReadOnly Property TradingTermsInOrder(ByVal langID As Integer) As String

#Region "WSExchange"
    ''' <summary>
    ''' Returns the nested WsImportRightsResponse, whose one flag is fixed by its constructor.
    ''' WsExportRights in the later WSExchange region is its counterpart and returns the nested
    ''' WsExportRightsResponse.
    ''' </summary>
    Function WsImportRights(ByVal idPartner As Integer) As WsImportRightsResponse

#End Region

    ''' <summary>
    ''' A read-only value with no parameters, so it comes from the implementing instance and the
    ''' caller cannot choose it.
    ''' </summary>
    ReadOnly Property UnregisteredPartnerTempID As Integer

    ''' <summary>
    ''' Pairs a session ID with a partner, a branch, a UserSettingClass and a language. The basket
    ''' members below are keyed either way, by session GUID or by partner and branch with a
    ''' RegisteredUser flag, and this sub is the only one here that takes both forms of key at once.
    ''' </summary>
    Sub UnregisteredPartnerCopyBasket(ByVal SessionID As String, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal us As UserSettingClass, ByVal IDlang As Enums.Languages)

    ReadOnly Property Configuration() As WEB2Configuration
    ReadOnly Property AssemblyVersion() As String
    ReadOnly Property SettingGlobal() As GlobalSettingClass
    ''' <summary>
    ''' A parameterised read-only property, so it is called like a function with three arguments.
    ''' Its first argument is a GlobalSettingClass, which is why SettingGlobal is read before it.
    ''' SaveUserSetting takes a UserSettingClass back in.
    ''' </summary>
    ReadOnly Property SettingUser(ByVal GlobalSetting As GlobalSettingClass, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer) As UserSettingClass
    ''' <summary>
    ''' These three members share a per-partner flag. IsSet reads it for one partner and Reset
    ''' clears it for one partner. SetAll takes no ID at all, so its scope is not one partner.
    ''' </summary>
    Function OrderConfirmTradingTermsIsSet(ByVal PartnerID As Integer) As Boolean
    Sub OrderConfirmTradingTermsReset(ByVal PartnerID As Integer)
    Sub OrderConfirmTradingTermsSetAll()
    ''' <summary>
    ''' The PartnerPaymentType value passed here has the same type that the PartnerPaymentType
    ''' property returns for a partner ID. GetTransportList and OrderCreate accept the same value.
    ''' </summary>
    Function IsTransferBlocked(ByVal InfoUhrada As PartnerPaymentType, ByVal IdPartner As Integer) As Boolean
    ReadOnly Property CustomerType() As List(Of String)

#Region "Login/Logout"
    ''' <summary>
    ''' The returned LogInResponse holds the outcome in Response and the partner and branch IDs.
    ''' SaveLogin and SaveLogOut later take that same object. When they are left out, the two
    ''' optional arguments take the defaults declared here, because a call through the interface
    ''' binds to this declaration.
    ''' </summary>
    Function LogIn(ByVal User As String, ByVal Pwd As String, Optional ByVal securedBrowserMode As Boolean = False, Optional ByVal cpuID As String = "") As LogInResponse
    ''' <summary>
    ''' Get Account activation status.
    ''' </summary>
    ''' <param name="GUID"></param>
    ''' <returns>
    ''' -1 if this account not exist
    ''' 0 if account exists but not activated yet
    ''' 1 if account is already activated
    ''' </returns>
    ''' <remarks></remarks>
    Function GetAccountActivationStatus(ByVal GUID As String) As AccountActivationStatus
    ''' <summary>
    ''' Keyed by the same GUID string that GetAccountActivationStatus reads, so the status and the
    ''' setter address the same account.
    ''' </summary>
    Sub SetAccountActivated(ByVal GUID As String)
    Function GetAuDaConLicence() As String
    Function GetAuDaConDemoText() As String
    ''' <summary>
    ''' The counter is written per session GUID but read back per partner and branch by
    ''' GetTodayQueriesCount. The two calls use different keys for the same count.
    ''' </summary>
    Sub UpdateQueryCounter(ByVal SessionGUID As String)
    Function GetTodayQueriesCount(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer) As Integer
    ''' <summary>
    ''' Takes the LogInResponse produced by LogIn together with the session GUID and a string
    ''' address. SaveLogOut has the same parameters, so a login and a logout can be recorded with
    ''' matching values.
    ''' </summary>
    Sub SaveLogin(ByVal UserInfo As LogInResponse, ByVal SessionGUID As String, ByVal IDAddress As String)
    Sub SaveLogOut(ByVal UserInfo As LogInResponse, ByVal SessionGUID As String, ByVal IDAddress As String)
    ''' <summary>
    ''' Keyed only by session GUID, like UpdateQueryCounter. No partner ID is passed, so the session
    ''' alone must identify the logged user.
    ''' </summary>
    Sub ReinitLogedUser(ByVal SessionGUID As String)
    Sub SaveUserSetting(ByVal Setting As UserSettingClass)

#End Region

#Region "Events"
    ''' <summary>
    ''' AddEvent, CheckEvent and ClearEvent all take one value of the Events enum and no partner or
    ''' session key. The set they act on therefore belongs to the implementing instance. CheckEvent
    ''' reports presence as a Boolean.
    ''' </summary>
    Sub AddEvent(ByVal SendEvent As Events)
    Function CheckEvent(ByVal CheckedEvent As Events) As Boolean
    Sub ClearEvent(ByVal SelectedEvent As Events)
#End Region

#Region "Catalog"

#Region "TecDoc"
    ''' <summary>
    ''' Returns shortcut groups filtered by language and country strings, an engine ID and a partner
    ''' ID. The language here is a string, while most other catalog members take Enums.Languages.
    ''' </summary>
    Function GetTecDocUserGroupsShortcuts(ByVal lang As String, ByVal country As String, ByVal engineID As Integer, ByVal IDPartner As Integer) As List(Of TecDocUserGroupShortcut)
    ''' <summary>
    ''' Converts a catalog lookup result into the shared WebCatalogResult. The elapsed-time argument
    ''' is a Long, and itemType marks each produced item's source. Later members take the returned
    ''' WebCatalogResult and give back another one, so a caller can chain the conversion with the
    ''' details, stock-state and technical-parameter steps.
    ''' </summary>
    Function TecDocResultToWebCatalogResult(ByVal Result As TecDocResult, ByVal StockSetting As StockViewSetting, ByVal ViewTecDocOtherNo As Boolean, ByVal TecDocResultTime As Long, ByVal logged As Boolean, ByVal US As UserSettingClass, ByVal gs As GlobalSettingClass, ByVal itemType As WebCatalogItem.WebCatalogItemSourceType, ByVal aciPartner As Integer, ByVal lang As Enums.Languages) As WebCatalogResult
    ''' <summary>
    ''' The plain and numbered variants of the details and stock-state conversions have identical
    ''' parameter lists, so the compiler cannot tell them apart by arguments. The caller picks one
    ''' only by its name.
    ''' </summary>
    Function WebCatalogResultToWebCatalogResultWithDetails(ByVal Result As WebCatalogResult, ByVal GS As GlobalSettingClass, ByVal US As UserSettingClass, ByVal UseEshopDiscount As Boolean) As WebCatalogResult
    Function WebCatalogResultToWebCatalogResultWithDetails2(ByVal Result As WebCatalogResult, ByVal GS As GlobalSettingClass, ByVal US As UserSettingClass, ByVal UseEshopDiscount As Boolean) As WebCatalogResult
    Function WebCatalogResultToWebCatalogResultWithStockStates(ByVal Result As WebCatalogResult, ByVal StockSetting As StockViewSetting, ByVal US As UserSettingClass) As WebCatalogResult
    Function WebCatalogResultToWebCatalogResultWithStockStates2(ByVal Result As WebCatalogResult, ByVal StockSetting As StockViewSetting, ByVal US As UserSettingClass) As WebCatalogResult
    ''' <summary>
    ''' Needs only a result and a UserSettingClass, unlike the details and stock steps, which also
    ''' take global or stock settings.
    ''' </summary>
    Function WebCatalogResultAddCatalogTechnicalParameters(ByVal Result As WebCatalogResult, ByVal US As UserSettingClass) As WebCatalogResult
#End Region

    ''' <summary>
    ''' The image members are all keyed by the group ID. CatalogItemImageIDbyImageIndex turns a
    ''' group ID and an index into an image ID, and CatalogItemImage takes that image ID with
    ''' absolute and relative paths, a target Size and a thumbnail flag. Size is
    ''' System.Drawing.Size, which is why that namespace is imported.
    ''' </summary>
    ReadOnly Property CatalogItemImagesCount(ByVal IDSkupina As Integer) As Integer
    ReadOnly Property CatalogItemHasImage(ByVal IDSkupina As Integer) As Boolean
    ReadOnly Property CatalogItemFirstImageID(ByVal IDSkupina As Integer) As Integer
    ReadOnly Property CatalogItemImageList(ByVal IDSkupina As Integer) As CatalogItemImageList
    ReadOnly Property CatalogItemImage(ByVal ID As Integer, ByVal AbsPath As String, ByVal RelPath As String, ByVal Size As Size, ByVal Thumbnail As Boolean) As CatalogItemImage
    ReadOnly Property CatalogItemImageIDbyImageIndex(ByVal IDSkupina As Integer, ByVal Index As Integer) As Integer
    ''' <summary>
    ''' Overloaded on its first parameter: one form takes a single WebCatalogItem and the other a
    ''' whole WebCatalogResult. Both return CatalogItemDetailResult_FullList, and the compiler picks
    ''' the form from the static type of the first argument.
    ''' </summary>
    Function CatalogItemToFullProductList(ByVal Item As WebCatalogItem, ByVal StockSetting As StockViewSetting, ByVal WithPrice As Boolean, ByVal US As UserSettingClass) As CatalogItemDetailResult_FullList
    Function CatalogItemToFullProductList(ByVal Result As WebCatalogResult, ByVal StockSetting As StockViewSetting, ByVal WithPrice As Boolean, ByVal US As UserSettingClass) As CatalogItemDetailResult_FullList
    ''' <summary>
    ''' The two tail-group lookups take the same two Integer IDs in opposite orders, group then OEM
    ''' here and OEM then group in CatalogItemGetTailGroups2. Both are Integer, so swapped arguments
    ''' still compile and go unnoticed.
    ''' </summary>
    Function CatalogItemGetTailGroups(ByVal IDSkupina As Integer, ByVal IDOem As Integer) As CatalogItemTailGroupsResult
    Function CatalogItemGetTailGroups2(ByVal IDOem As Integer, ByVal IDSkupina As Integer) As CatalogItemTailGroups2
    ''' <summary>
    ''' Takes the group, OEM and name IDs plus the parent WebCatalogItem, so the items returned can
    ''' be tied to the item they were expanded from.
    ''' </summary>
    Function CatalogItemGetTailGroupItems(ByVal IDSkupina As Integer, ByVal IDOem As Integer, ByVal IDNazev As Integer, ByVal ParentItem As WebCatalogItem, ByVal US As UserSettingClass) As WebCatalogResult
    Function GetTailGroupsInfo(ByVal Result As WebCatalogResult) As WebCatalogResult
    Function GetUniversalRootList(ByVal treeID As Integer, ByVal lang As Enums.Languages) As UniversalRootList
    Function GetUniversalRootTitle(ByVal id As Integer, ByVal lang As Enums.Languages) As String
    ''' <summary>
    ''' Folder browsing starts at a tree ID for the root list and then steps down by parent folder
    ''' ID. Both levels take the same language, top flag and market type, so a caller keeps those
    ''' fixed while descending.
    ''' </summary>
    Function GetCatalogUniversalFolderListRoot(ByVal treeID As Integer, ByVal lang As Enums.Languages, ByVal top As Boolean, ByVal marketType As Enums.MarketTypes) As CatalogUniversalPartsFolderList
    Function GetCatalogUniversalFolderList(ByVal IDParentFolder As Integer, ByVal lang As Enums.Languages, ByVal top As Boolean, ByVal marketType As Enums.MarketTypes) As CatalogUniversalPartsFolderList
    ''' <summary>
    ''' Returns at most topX parts of a folder. GetCatalogUniversalPartListCount takes the same
    ''' folder ID, so a caller can compare the total with what a topX-limited call returned.
    ''' </summary>
    Function GetCatalogUniversalPartList(ByVal IDFolder As Integer, ByVal US As UserSettingClass, ByVal gs As GlobalSettingClass, ByVal lang As Enums.Languages, ByVal topX As Integer) As WebCatalogResult
    Function GetCatalogUniversalPartListByIDs(ByVal IDsList As List(Of Integer), ByVal US As UserSettingClass, ByVal gs As GlobalSettingClass, ByVal lang As Enums.Languages) As WebCatalogResult
    Function GetCatalogUniversalPartListCount(ByVal IDFolder As Integer) As Integer
    Function GetTopCategories(ByVal lang As Enums.Languages, ByVal relPath As String, ByVal absPath As String, ByVal noImageRelPath As String, ByVal marketType As Enums.MarketTypes) As MenuItemsList
    Function GetCategoryParents(ByVal id As Integer) As List(Of Integer)
    ''' <summary>
    ''' The next three properties take the group ID. Price and available quantity also take a
    ''' product ID, and the quantity takes a stock ID as well. The quantity is a Double, so
    ''' fractional amounts can be represented.
    ''' </summary>
    ReadOnly Property CatalogItemDPHSazba(ByVal IDSkupina As Integer) As RALMETECFinance.SazbaDPH
    ReadOnly Property CatalogItemPrice(ByVal IDSkupina As Integer, ByVal IDProdukt As Integer, ByVal US As UserSettingClass) As CatalogItemPrice
    ReadOnly Property CatalogItemAvailableQuantity(ByVal IDSkupina As Integer, ByVal IDProdukt As Integer, ByVal IDSklad As Integer, ByVal US As UserSettingClass) As Double
    ReadOnly Property AdresaProvozovny(ByVal IDProvozovna As Integer) As Adresa
    Function GetEmailStrediska(ByVal IDStredisko As Integer) As String
    ReadOnly Property PartnerPaymentType(ByVal IDPartner As Integer) As PartnerPaymentType

#Region "Basket"
    ''' <summary>
    ''' Needs both the session GUID and the customer and branch IDs, plus the customer's stock ID,
    ''' the history item the add came from and a suppressSearch flag. SuggestedItemParentID defaults
    ''' to -1 when omitted, the same -1 the LogInResponse fields start from. A caller adding a
    ''' suggested item passes the parent's ID, in line with GetSuggestedItems and HasSuggestedItems.
    ''' </summary>
    Function BasketAddItem(ByVal SessionGUID As String, ByVal IDZakaznik As Integer, ByVal IDZakaznikProvozovna As Integer, ByVal Item As WebCatalogItem, ByVal Mnozstvi As Double, ByVal Poznamka As String, ByVal ZakaznikIDSklad As Integer, ByVal HistoryItem As SearchHistoryItem, ByVal gs As GlobalSettingClass, ByVal us As UserSettingClass, ByVal suppressSearch As Boolean, ByVal Language As Enums.Languages, Optional ByVal SuggestedItemParentID As Integer = -1) As BasketAddItemResponse
    ''' <summary>
    ''' Adds several SearchPair entries, each matched against the given WebCatalogResult. It returns
    ''' an Integer, not a BasketAddItemResponse per line.
    ''' </summary>
    Function BasketAddMulti(ByVal SessionGUID As String, ByVal IDZakaznik As Integer, ByVal IDZakaznikProvozovna As Integer, ByVal wcr As WebCatalogResult, ByVal pairs As List(Of SearchPair), ByVal Poznamka As String, ByVal ZakaznikIDSklad As Integer, ByVal HistoryItem As SearchHistoryItem, ByVal gs As GlobalSettingClass, ByVal us As UserSettingClass) As Integer
    ''' <summary>
    ''' From here to BasketUpdateItem the members address basket rows by a single row ID.
    ''' BasketClear and the ByGroupID and ByProductID members instead address the basket by session,
    ''' partner, branch and the RegisteredUser flag.
    ''' </summary>
    Sub BasketUpdateItemHistoryInfo(ByVal ID As Integer, ByVal HistoryInfo As SearchHistoryItemDescriptor)
    Sub BasketRemoveItem(ByVal ID As Integer)
    Sub BasketRemoveItemAndRefreshBasket(ByVal ID As Integer, ByVal us As UserSettingClass)
    Sub BasketClear(ByVal SessionGUID As String, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal RegisteredUser As Boolean)
    ''' <summary>
    ''' AddMJ is a Double, so the change in quantity can be fractional; the name does not settle
    ''' whether it is added to or replaces the quantity.
    ''' </summary>
    Sub BasketUpdateItem(ByVal ID As Integer, ByVal AddMJ As Double)
    Sub BasketRemoveItemByGroupID(ByVal SessionGUID As String, ByVal IDSkupina As Integer, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal RegisteredUser As Boolean)
    Sub BasketRemoveItemByProductID(ByVal SessionGUID As String, ByVal IDProdukt As Integer, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal RegisteredUser As Boolean)
    ''' <summary>
    ''' Both counts are returned as Double, not Integer, because basket quantities are Double
    ''' throughout, as in BasketAddItem's quantity.
    ''' </summary>
    ReadOnly Property BasketItemsCountByGroupID(ByVal SessionGUID As String, ByVal IDSkupina As Integer, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal RegisteredUser As Boolean) As Double
    ReadOnly Property BasketItemsCountByProductID(ByVal SessionGUID As String, ByVal IDProdukt As Integer, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal RegisteredUser As Boolean) As Double
    ''' <summary>
    ''' The only basket read that takes an IDParent in addition to the session, partner and branch
    ''' keys.
    ''' </summary>
    ReadOnly Property BasketInfo(ByVal SessionGUID As String, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal RegisteredUser As Boolean, ByVal IDParent As Integer) As BasketInfo
    ''' <summary>
    ''' BasketContent and BasketContentGrouped take identical parameters and differ only in the
    ''' shape they return.
    ''' </summary>
    ReadOnly Property BasketContent(ByVal SessionGUID As String, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal IDSklad As Integer, ByVal RegisteredUser As Boolean, ByVal us As UserSettingClass, ByVal lang As Enums.Languages) As RALMETECBasket.BasketContent
    Function BasketContentGrouped(ByVal SessionGUID As String, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal IDSklad As Integer, ByVal RegisteredUser As Boolean, ByVal us As UserSettingClass, ByVal lang As Enums.Languages) As BasketContentGrouped
#End Region

#Region "Search"
    ''' <summary>
    ''' The main code search. The text position mode and the search location narrow the match,
    ''' FilterBrands with FilteredBrand restricts it to one brand, and edi and ignoreOnShopCond are
    ''' flags passed through. SearchInSystemToWebCatalogResultWithPrefixAndindex near the end takes
    ''' the same arguments, except that the brand pair becomes a prefix pair and the global setting
    ''' is not passed.
    ''' </summary>
    Function SearchInSystemToWebCatalogResult(ByVal Kod As String, ByVal Rezim As Enums.SearchModeTextPosition, ByVal Location As Enums.CatalogSearchLocation, ByVal FilterBrands As Boolean, ByVal FilteredBrand As String, ByVal StockSetting As StockViewSetting, ByVal US As UserSettingClass, ByVal gs As GlobalSettingClass, ByVal lang As Enums.Languages, ByVal edi As Boolean, ByVal ignoreOnShopCond As Boolean) As WebCatalogResult
    ''' <summary>
    ''' Searches many codes at once. allowDuplicity and NotOnStockItemNotAdded control whether
    ''' repeated codes and items without stock make it into the result.
    ''' </summary>
    Function SearchInSystemToWebCatalogResultMulti(ByVal ID As Integer, ByVal Kod As List(Of SearchPair), ByVal StockSetting As StockViewSetting, ByVal US As UserSettingClass, ByVal edi As Boolean, ByVal allowDuplicity As Boolean, ByVal NotOnStockItemNotAdded As Boolean) As WebCatalogResult
    Function SearchInSystemToWebCatalogItemByID(ByVal iID As Integer, ByVal jkpov As String, ByVal dodal As Integer, ByVal StockSetting As StockViewSetting, ByVal US As UserSettingClass, ByVal gs As GlobalSettingClass) As WebCatalogItem
    Function GetItemByID(ByVal id As Integer, ByVal gs As GlobalSettingClass, ByVal us As UserSettingClass) As WebCatalogItem
    Function GetReviewsByGroupID(ByVal id As Integer, ByVal gs As GlobalSettingClass, ByVal us As UserSettingClass) As List(Of ReviewPost)
    ''' <summary>
    ''' Returns a System.Data.DataTable rather than a WebCatalogResult, so the caller reads columns
    ''' by name with none of the WebCatalogResult enrichment steps.
    ''' </summary>
    Function SearchInSystemToDataTable(ByVal code As String) As System.Data.DataTable
    Function SearchInRecommendedToWebCatalogResult(ByVal partnerID As Integer, ByVal codes As List(Of String), ByVal codesCount As Integer, ByVal categoryPath As String, ByVal categoryCount As Integer, ByVal joinedCategoryCount As Integer, ByVal topCategoryCount As Integer, ByVal basketCount As Integer, ByVal ss As StockViewSetting, ByVal us As UserSettingClass) As WebCatalogResult

    ''' <summary>
    ''' Creating a review takes user and group IDs and returns a String. Approval and deletion are
    ''' keyed by a security GUID string instead of by those IDs.
    ''' </summary>
    Function AddNewReview(ByVal userId As Integer, ByVal groupId As Integer, ByVal subject As String, ByVal body As String) As String
    Function ApproveReview(ByVal securityGUID As String) As Boolean
    Function DeleteReview(ByVal securityGUID As String) As Boolean
    Function SearchInBearingsToWebCatalogResult(ByVal code As String, ByVal brand As String, ByVal StockSetting As StockViewSetting, ByVal US As UserSettingClass) As WebCatalogResult
    ''' <summary>
    ''' Top-selling and new products share a parameter list, with topX as the limit and maloobchod
    ''' as a flag. GetRecommendedProducts swaps the flag for a group ID.
    ''' </summary>
    Function GetTopSellProducts(ByVal topX As Integer, ByVal ss As StockViewSetting, ByVal US As UserSettingClass, ByVal maloobchod As Boolean) As WebCatalogResult
    Function GetNewProducts(ByVal topX As Integer, ByVal ss As StockViewSetting, ByVal US As UserSettingClass, ByVal maloobchod As Boolean) As WebCatalogResult
    Function GetRecommendedProducts(ByVal IDSkupina As Integer, ByVal topX As Integer, ByVal ss As StockViewSetting, ByVal US As UserSettingClass) As WebCatalogResult
    ''' <summary>
    ''' IDlang defaults to Enums.Languages.CZ when omitted, and a call through the interface gets
    ''' that default from this declaration.
    ''' </summary>
    Function SearchInSystemReplacingToWebCatalogResult(ByVal IDSkupina As Integer, ByVal gs As GlobalSettingClass, ByVal US As UserSettingClass, ByVal ignoreOnShopCond As Boolean, Optional ByVal IDlang As Enums.Languages = Enums.Languages.CZ) As WebCatalogResult
    Function GetSystemPartsToWebCatalogResult(ByVal IDSkupina As Integer, ByVal StockSetting As StockViewSetting, ByVal US As UserSettingClass) As WebCatalogResult
    ''' <summary>
    ''' Three Booleans choose which sets the code is matched against (OE numbers, groups, products),
    ''' and Metoda sets the text position of the match.
    ''' </summary>
    Function SearchInCrossToWebCatalogResult(ByVal Kod As String, ByVal HledatOE As Boolean, ByVal HledatSkupiny As Boolean, ByVal HledatProdukty As Boolean, ByVal Metoda As Enums.SearchModeTextPosition, ByVal US As UserSettingClass) As WebCatalogResult
    ''' <summary>
    ''' Returns a Microsoft.VisualBasic.Collection, which is untyped and 1-based, so elements come
    ''' back as Object and indexing starts at 1. GetCatalogItemPrice and GetCustomDeliveryAddresses
    ''' use the same type.
    ''' </summary>
    Function GetSystemBrandList() As Collection
#End Region

#End Region
    ReadOnly Property NastaveniPartnera(ByVal ID As Integer) As NastaveniPartnera

    Function GetCountryList(Optional ByVal lang As String = "") As CountryList

#Region "Transport"

    ''' <summary>
    ''' The two GetTransportList overloads differ only by an extra PartnerID Integer. With a payment
    ''' type and three Integers the compiler picks the second form, so in GetTransportList(pt, 5, 2,
    ''' 1) the 5 is the partner and 2 is IDStredisko. With two Integers it picks this form and 5
    ''' would be IDStredisko.
    ''' </summary>
    Function GetTransportList(ByVal PaymentType As PartnerPaymentType, ByVal IDStredisko As Integer, ByVal IDlang As Integer) As RALMETECPartners.Dopravy

    Function GetTransportList(ByVal PaymentType As PartnerPaymentType, ByVal PartnerID As Integer, ByVal IDStredisko As Integer, ByVal IDlang As Integer) As RALMETECPartners.Dopravy

    ''' <summary>
    ''' The order total is passed as a Double including VAT, and the result is a DopravaCena for
    ''' that one partner and transport.
    ''' </summary>
    Function GetTransportPrice(ByVal partnerID As Integer, ByVal transportID As Integer, ByVal orderPriceWithVat As Double) As DopravaCena

#End Region

    Function GetPartnerBranchList(ByVal IDPartner As Integer) As Provozovny
    Function GetRecipientSetting(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer) As RecipientSetting
    Function GetTurnover(ByVal IDPartner As Integer) As PartnerSellInfo

    ''' <summary>
    ''' Returns the DruhObjednavky values that apply to a partner and branch. OrderCreate takes one
    ''' such value as OrderKind, and InsertOrder2 to InsertOrder5 take one as OrderType.
    ''' </summary>
    Function GetOrderTypes(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer) As List(Of Enums.DruhObjednavky)
    Function GetPartnerLogos(ByVal relPath As String, ByVal absPath As String) As List(Of String)

    ''' <summary>
    ''' A value type with public fields. An instance that is not assigned holds OrderID 0 and
    ''' OrderNumber Nothing, as with any Structure default. The order number is a String here, while
    ''' OrderCreate's optional OrderNumber argument is an Integer.
    ''' </summary>
    Structure OrderCreateResponse
        Public OrderID As Integer
        Public OrderNumber As String
    End Structure

    ''' <summary>
    ''' Creates an order from a BasketContent plus buyer and recipient addresses, both currencies
    ''' with their amounts, and payment, transport, cost-centre and stock IDs. termin is a nullable
    ''' DateTime, so Nothing is a valid argument. When omitted, OrderID, OrderNumber and
    ''' IDZasilkovna default to -1 and the Boolean options to False.
    ''' </summary>
    Function OrderCreate(ByVal maloobchod As Boolean, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal IDDoprava As Integer, ByVal Doprava As String, ByVal IDMena As Integer, ByVal KodMeny As String, ByVal IDMenaCizi As Integer, ByVal KodMenyCizi As String, ByVal IDTypUhrady As PartnerPaymentType, ByVal TypUhrady As String, ByVal Castka As Double, ByVal CastkaCizi As Double, ByVal Adresa_ODB_Nazev As String, ByVal Adresa_ODB_Ulice As String, ByVal Adresa_ODB_Mesto As String, ByVal Adresa_ODB_PSC As String, ByVal Adresa_ODB_Stat As String, ByVal Adresa_ODB_ICO As String, ByVal Adresa_ODB_DIC As String, ByVal Adresa_ODB_tel As String, ByVal Adresa_PRJ_Nazev As String, ByVal Adresa_PRJ_Ulice As String, ByVal Adresa_PRJ_Mesto As String, ByVal Adresa_PRJ_PSC As String, ByVal Adresa_PRJ_Stat As String, ByVal Poznamka As String, ByVal IDStredisko As Integer, ByVal IDSklad As Integer, ByVal Polozky As RALMETECBasket.BasketContent, ByVal PolozkyObjednatChybejici As Boolean, ByVal OrderKind As DruhObjednavky, ByVal Platba As ObjednavkaPlatba, ByVal termin As DateTime?, ByVal objednavkaZpusobPlatby As Boolean, Optional ByVal OrderFromHeadquarters As Boolean = False, Optional ByVal IDZasilkovna As Integer = -1, Optional ByVal WaitForNextOrder As Boolean = False, Optional ByVal OrderID As Integer = -1, Optional ByVal OrderNumber As Integer = -1, Optional ByVal pausedItemIsAlowed As Boolean = False, Optional ByVal CustomOrderID As String = "") As OrderCreateResponse

    ''' <summary>
    ''' Order lookups come in two forms. OrderDetail takes an Order already returned by OrderList,
    ''' while OrderDetail2 takes the partner and branch IDs with the order ID as a String.
    ''' </summary>
    ReadOnly Property OrderList(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal PendingOnly As Boolean, ByVal IDlang As Enums.Languages) As RALMETECInformation.OrderList
    ReadOnly Property OrderDetail(ByVal Order As RALMETECInformation.Order, ByVal IDlang As Enums.Languages) As RALMETECInformation.Order
    ReadOnly Property OrderDetail2(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal OrderID As String, ByVal IDlang As Enums.Languages) As RALMETECInformation.Order
    Function GetOrderInfo(ByVal ID As Integer) As WSExchange.WSExchangeOrders.OrderInfo
    Function GetOrderChildLogin(ByVal IDOrder As Integer) As String
    Function GetPendingOrdersCount(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer) As Integer

#Region "Order Validation"
    ''' <summary>
    ''' ValidateItems2 adds a CustomerID, and each InsertOrder variant adds to the one before:
    ''' InsertOrder2 adds OrderType, InsertOrder3 returns the richer OrderRequestResponse3,
    ''' InsertOrder4 adds IDTransport, and InsertOrder5 adds buyer and recipient address strings.
    ''' SearchSimilar and SearchRemoveSpace appear in every variant.
    ''' </summary>
    Function ValidateItems(ByVal ItemsToValidate As WSExchangeOrders.OrderItemsValidation, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As WSExchangeOrders.OrderItemsValidation
    Function ValidateItems2(ByVal CustomerID As Integer, ByVal ItemsToValidate As WSExchangeOrders.OrderItemsValidation2, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As WSExchangeOrders.OrderItemsValidation2
    Function InsertOrder(ByVal CustomerID As Integer, ByVal CustomerIDBranch As Integer, ByVal CustomerMessage As String, ByVal ItemsToOrder As WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As WSExchangeOrders.OrderRequest.OrderRequestResponse
    Function InsertOrder2(ByVal CustomerID As Integer, ByVal CustomerIDBranch As Integer, ByVal CustomerMessage As String, ByVal OrderType As Enums.DruhObjednavky, ByVal ItemsToOrder As WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As WSExchangeOrders.OrderRequest.OrderRequestResponse
    Function InsertOrder3(ByVal CustomerID As Integer, ByVal CustomerIDBranch As Integer, ByVal CustomerMessage As String, ByVal OrderType As Enums.DruhObjednavky, ByVal ItemsToOrder As WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As WSExchangeOrders.OrderRequest.OrderRequestResponse3
    Function InsertOrder4(ByVal CustomerID As Integer, ByVal CustomerIDBranch As Integer, ByVal CustomerMessage As String, ByVal OrderType As Enums.DruhObjednavky, ByVal ItemsToOrder As WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean, ByVal IDTransport As Integer) As WSExchangeOrders.OrderRequest.OrderRequestResponse3
    Function InsertOrder5(ByVal CustomerID As Integer, ByVal CustomerIDBranch As Integer, ByVal CustomerMessage As String, ByVal OrderType As Enums.DruhObjednavky, ByVal ItemsToOrder As WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean, ByVal IDTransport As Integer, ByVal Adresa_ODB_Nazev As String, ByVal Adresa_ODB_Ulice As String, ByVal Adresa_ODB_Mesto As String, ByVal Adresa_ODB_PSC As String, ByVal Adresa_ODB_Stat As String, ByVal Adresa_ODB_ICO As String, ByVal Adresa_ODB_DIC As String, ByVal Adresa_ODB_Tel As String, ByVal Adresa_PRJ_Nazev As String, ByVal Adresa_PRJ_Ulice As String, ByVal Adresa_PRJ_Mesto As String, ByVal Adresa_PRJ_PSC As String, ByVal Adresa_PRJ_Stat As String) As WSExchangeOrders.OrderRequest.OrderRequestResponse3

#End Region

    ''' <summary>
    ''' Converts one order, with a stock ID and a cost-centre ID, into a DeliveryNote.
    ''' OrdersToDeliveryNotes takes a list of order IDs with neither of those IDs and returns a list
    ''' of Integers.
    ''' </summary>
    Function OrderToDeliveryNote(ByVal IDOrder As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer) As RALMETECInformation.DeliveryNote
    Function OrdersToDeliveryNotes(ByVal IDOrders As List(Of Integer)) As List(Of Integer)


    ''' <summary>
    ''' The invoice list filters by partner, branch, date range, document text, goods code, overdue
    ''' and locked flags, and language. DocumentType defaults to DocumentTypes._NA.
    ''' GetInvoicePriceSums at the end takes exactly the same filters and returns a Double array, so
    ''' a caller can get the list and its sums from one set of arguments.
    ''' </summary>
    ReadOnly Property InvoiceList(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Doklad As String, ByVal KodZbozi As String, ByVal overdueOnly As Boolean, ByVal LockedOnly As Boolean, ByVal IDlang As Enums.Languages, Optional ByVal DocumentType As Enums.DocumentTypes = DocumentTypes._NA) As RALMETECInformation.InvoiceList
    ''' <summary>
    ''' Takes an Invoice and an optional id that defaults to -1. InvoiceDetail2 takes the partner,
    ''' branch and a string invoice ID instead.
    ''' </summary>
    ReadOnly Property InvoiceDetail(ByVal Invoice As RALMETECInformation.Invoice, ByVal IDlang As Enums.Languages, Optional ByVal id As Integer = -1) As RALMETECInformation.Invoice
    ReadOnly Property InvoiceDetail2(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal InvoiceID As String, ByVal IDlang As Enums.Languages) As RALMETECInformation.Invoice

    Function GetOverdueInvoicesCount(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer) As Integer
    ''' <summary>
    ''' GetDebt returns a PartnerDebt object, while GetDebtWithToleration reduces the partner's debt
    ''' state to one Boolean.
    ''' </summary>
    Function GetDebt(ByVal IDPartner As Integer) As PartnerDebt
    Function GetDebtWithToleration(ByVal IDPartner As Integer) As Boolean
    ''' <summary>
    ''' The two file exports take a relative and an absolute folder and return a String. The
    ''' invoice-list PDF also takes a report base folder and a report language.
    ''' </summary>
    Function CreateInvoicesListPDF(ByVal dateFrom As Date, ByVal dateTo As Date, ByVal idPartner As Integer, ByVal idProvozovna As Integer, ByVal relFolder As String, ByVal absFolder As String, ByVal reportBaseFolder As String, ByVal reportBaseLang As String) As String
    Function ExportToCSVForApsi(ByVal IDDoklad As Integer, ByVal IDlang As Enums.Languages, ByVal relFolder As String, ByVal absFolder As String) As String
    ''' <summary>
    ''' The delivery-note members take both setting objects, unlike the order and invoice members,
    ''' which take a language. notConfirmedOnly restricts the list to unconfirmed notes.
    ''' </summary>
    ReadOnly Property DeliveryNoteList(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Doklad As String, ByVal KodZbozi As String, ByVal gs As GlobalSettingClass, ByVal us As UserSettingClass, ByVal notConfirmedOnly As Boolean) As RALMETECInformation.DeliveryNoteList
    ReadOnly Property DeliveryNoteDetail(ByVal DeliveryNote As RALMETECInformation.DeliveryNote, ByVal gs As GlobalSettingClass, ByVal us As UserSettingClass) As RALMETECInformation.DeliveryNote
    ReadOnly Property DeliveryNoteDetail2(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal DeliveryNoteID As String, ByVal gs As GlobalSettingClass, ByVal us As UserSettingClass) As RALMETECInformation.DeliveryNote

#Region "Shipping packages"
    ''' <summary>
    ''' Package IDs are Strings in every package member, while partner IDs are Integers. The list
    ''' takes a preferred language and a fallback language.
    ''' </summary>
    Function GetShippingPackageList(ByVal PartnerID As Integer, ByVal cust As Boolean, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal packageID As String, ByVal notConfirmedOnly As Boolean, ByVal lang As Enums.Languages, ByVal langDef As Enums.Languages) As ShippingPackageList
    Function GetShippingPackageItems(ByVal partnerID As Integer, ByVal packageID As String) As ShippingPackageItemList
    Function GetNotConfirmedPackagesCount(ByVal PartnerID As Integer) As Integer
    Function GetShippingPackageTypes(ByVal lang As Enums.Languages) As List(Of ShippingPackageType)
    ''' <summary>
    ''' Takes a recipient, a package type and a note, all as strings, and returns the created
    ''' ShippingPackageDetail. ShippingPackageConfirm then takes the string package ID and returns a
    ''' Boolean.
    ''' </summary>
    Function ShippingPackageAdd(ByVal partnerID As Integer, ByVal prijemce As String, ByVal typBaliku As String, ByVal poznamka As String) As ShippingPackageDetail
    Function ShippingPackageConfirm(ByVal partnerID As Integer, ByVal packageID As String) As Boolean
#End Region

#Region "Loyalty program"
    Function GetLoyaltyAgreement(ByVal IDPartner As Integer) As LoyaltyAgreement
    Function GetTransportCountdown(ByVal IDPartner As Integer) As TransportCountdown
#End Region

#Region "CMS"
    ''' <summary>
    ''' The News property and News8 both take an absolute and a relative image path with two
    ''' System.Drawing.Size values, one for images and one for thumbnails. News8 also filters by
    ''' page type, news types, registration and display type, and takes its language as an Integer,
    ''' not as the enum.
    ''' </summary>
    ReadOnly Property News(ByVal domain As String, ByVal ImgAbsPath As String, ByVal ImgRelPath As String, ByVal GS As GlobalSettingClass, ByVal bannerCategory As Integer, ByVal size As Size, ByVal sizeTh As Size, ByVal maloobchod As Boolean) As NewsList
    ReadOnly Property NewsDetail(ByVal IDNews As Integer, ByVal US As UserSettingClass, ByVal ImgAbsPath As String, ByVal ImgRelPath As String, ByVal GS As GlobalSettingClass, ByVal size As Size, ByVal sizeTh As Size) As RALMETECNews.NewsItem
    Function News8(ByVal IDPartner As Integer, ByVal domain As String, ByVal ImgAbsPath As String, ByVal ImgRelPath As String, ByVal GS As GlobalSettingClass, ByVal bannerCategory As Integer, ByVal size As Size, ByVal sizeTh As Size, ByVal ActualPage As PageType, ByVal NewsTypes As List(Of NewsItemType), ByVal RegisteredUser As Boolean, ByVal DisplayType As NewsDisplayType, ByVal lang As Integer, ByVal maloobchod As Boolean) As RALMETECNews.NewsList
    Function NewsDetail8(ByVal IDNews As Integer, ByVal lang As Integer) As NewsItem
#End Region

#Region "Specitem"
    ''' <summary>
    ''' count defaults to 0 when omitted. The variant without details shares the same parameters and
    ''' differs only in whether the details step is applied to the result.
    ''' </summary>
    Function GetActionsPartsList(ByVal IDAction As Integer, ByVal US As UserSettingClass, ByVal gs As GlobalSettingClass, ByVal lang As Enums.Languages, Optional ByVal count As Integer = 0) As WebCatalogResult
    Function GetActionsPartsListWithOutDetails(ByVal IDAction As Integer, ByVal US As UserSettingClass, ByVal gs As GlobalSettingClass, ByVal lang As Enums.Languages, Optional ByVal count As Integer = 0) As WebCatalogResult
#End Region

    Function GetPartnerAccountNumber(ByVal PartnerID As Integer) As String
    Function GetCustomLanguage(ByVal LangISO As String) As String
    Function Get_repl_id_oddzial(ByVal PartnerID As Integer) As String
    Function GetPartnerReplID(ByVal PartnerID As Integer) As Integer
    Function GetPartnerNumerOdbiorcy(ByVal PartnerID As Integer) As Integer

#Region "WSExchange"
    ''' <summary>
    ''' Returns the nested WsExportRightsResponse, whose two flags are fixed when it is constructed.
    ''' </summary>
    Function WsExportRights(ByVal idPartner As Integer) As WsExportRightsResponse
    Function GetShortcutsList() As List(Of ShortcutItem)
#End Region
    ''' <summary>
    ''' Two history versions live side by side: SearchHistory2 and SearchHistoryAdd2 alongside
    ''' SearchHistory and SearchHistoryAdd, with the same keys and different result types.
    ''' SearchHistoryItem reads one entry by its own ID, which is the form of the history argument
    ''' BasketAddItem takes.
    ''' </summary>
    ReadOnly Property SearchHistory2(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal Type As SearchHistoryType) As SearchHistory2
    ReadOnly Property SearchHistory(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal Type As SearchHistoryType) As SearchHistory
    ReadOnly Property SearchHistoryItem(ByVal ID As Integer) As SearchHistoryItem
    Sub SearchHistoryAdd(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal Item As SearchHistoryItem)
    Sub SearchHistoryAdd2(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal Item As SearchHistoryItem)
    Function IsIPAddressBlocked(ByVal IP As String) As Boolean
    ReadOnly Property BonusInfo(ByVal US As UserSettingClass) As BonusPoints

#Region "Auto katalog"
    ''' <summary>
    ''' The SPZ members form an add, update and delete set. Add is keyed by customer ID, update and
    ''' delete by the entry's own ID, and each returns a Boolean. The history members link a
    ''' BasketItem to a customer, and JustToCar narrows the history read.
    ''' </summary>
    Function EnhancedInfo_SPZ_Add(ByVal CustomerID As Integer, ByVal Item As EnhancedInfo_SPZ_ListItem) As Boolean
    Function EnhancedInfo_SPZ_Update(ByVal ID As Integer, ByVal Item As EnhancedInfo_SPZ_ListItem) As Boolean
    Function EnhancedInfo_SPZ_Delete(ByVal ID As Integer) As Boolean
    Function EnhancedInfo_SPZ_AddHistoryInfo(ByVal CustomerID As Integer, ByVal item As BasketItem) As Boolean
    ReadOnly Property EnhancedInfo_SPZ_HistoryInfo(ByVal CustomerID As Integer, ByVal SPZID As Integer, ByVal JustToCar As Boolean) As EnhancedInfo_SPZ_HistoryList
    ReadOnly Property EnhancedInfo_SPZ(ByVal ID As Integer) As EnhancedInfo_SPZ_ListItem
    ReadOnly Property EnhancedInfo_SPZ_List(ByVal CustomerID As Integer) As EnhancedInfo_SPZ_List
#End Region

#Region "Ke stazeni"
    ''' <summary>
    ''' The downloads list and the tools catalogue list return the same DownloadsList type and take
    ''' no arguments.
    ''' </summary>
    ReadOnly Property DownloadsList() As DownloadsList
    ReadOnly Property ToolsCatalogueList() As DownloadsList
    ReadOnly Property DownloadGroupsList() As DownloadGroupsList
#End Region

    Function SpzList(ByVal CustomerID As Integer) As SpzList
    ''' <summary>
    ''' Updates a plate string, a VIN and a description on one entry by ID and returns a Boolean.
    ''' </summary>
    Function SpzUpdate(ByVal ID As Integer, ByVal spz As String, ByVal vin As String, ByVal description As String) As Boolean

    ''' <summary>
    ''' Checks a username with no exclusion. RegistrationValidateLoginNameExists below takes an
    ''' extra ExcludedID, and its name states the opposite sense of the Boolean.
    ''' </summary>
    Function IsUsernameUnique(ByVal username As String) As Boolean
    Function GetContactCenterInfo(ByVal IDPartner As Integer) As ContactCenter

#Region "Registrace"
    ''' <summary>
    ''' Registration takes two password strings, PWD1 and PWD2, with buyer and delivery address
    ''' fields, including both country names and country IDs. Discount is an Integer while Margin is
    ''' a Double. EditClient takes the same password pair and returns the same RegistrationResponse.
    ''' </summary>
    Function RegisterNewClient(ByVal IsRetail As Boolean, ByVal ClientType As RegisteredClientType, ByVal ParentID As Integer, ByVal OdbJmeno As String, ByVal OdbPrijmeni As String, ByVal OdbNazev As String, ByVal OdbAdresa As String, ByVal OdbMesto As String, ByVal OdbPSC As String, ByVal OdbStat As String, ByVal OdbIDStat As Integer, ByVal OdbIC As String, ByVal OdbDIC As String, ByVal OdbICDPH As String, ByVal OdbPhoneNumber As String, ByVal VATPayer As Boolean, ByVal ShipAddressType As ShipToAdress, ByVal PrjNazev As String, ByVal PrjAdresa As String, ByVal PrjMesto As String, ByVal PrjPSC As String, ByVal PrjStat As String, ByVal PrjIDStat As Integer, ByVal TransportationID As Integer, ByVal Login As String, ByVal PWD1 As String, ByVal PWD2 As String, ByVal SendOrderConfirm As Boolean, ByVal OrderEmail As String, ByVal RegistrationEmail As String, ByVal AutoConfirmRegistration As Boolean, ByVal GS As GlobalSettingClass, ByVal Poznamka As String, ByVal KontSkupinaID As Integer, ByVal Discount As Integer, ByVal Margin As Double, ByVal IDDodAdresa As Integer, ByVal ViewTypePricesForChild As Boolean) As RegistrationResponse
    Function EditClient(ByVal IDPartner As Integer, ByVal OdbNazev As String, ByVal OdbAdresa As String, ByVal OdbMesto As String, ByVal OdbPSC As String, ByVal OdbStat As String, ByVal OdbIDStat As Integer, ByVal OdbIC As String, ByVal OdbDIC As String, ByVal OdbICDPH As String, ByVal OdbPhoneNumber As String, ByVal VATPayer As Boolean, ByVal TransportID As Integer, ByVal Login As String, ByVal PWD1 As String, ByVal PWD2 As String, ByVal SendOrderConfirm As Boolean, ByVal OrderEmail As String, ByVal RegistrationEmail As String, ByVal Poznamka As String, ByVal Margin As Double, ByVal GS As GlobalSettingClass) As RegistrationResponse
    ''' <summary>
    ''' Each validator returns a RegistrationValidatonResponse; e-mail and identity number are
    ''' checked together with a country ID.
    ''' </summary>
    Function RegistrationValidateEmail(ByVal Email As String, ByVal IDCountry As Integer) As RegistrationValidatonResponse
    Function RegistrationValidateIdentNumber(ByVal IdentNumber As String, ByVal IDCountry As Integer) As RegistrationValidatonResponse
    Function RegistrationValidateName(ByVal Name As String) As RegistrationValidatonResponse
    Function RegistrationValidateLoginNameExists(ByVal LoginName As String, ByVal ExcludedID As Integer) As Boolean

#End Region

#Region "Administrator"
    ''' <summary>
    ''' TopSelect caps how many customers under IDParent the search returns.
    ''' </summary>
    Function CustomerList(ByVal IDParent As Integer, ByVal Search As String, ByVal TopSelect As Integer) As List(Of CustomerListItem)
    ''' <summary>
    ''' Discount items are keyed by an ID with a stock-level type from Produkty.Enums.
    ''' SetDiscountItem stores a Double discount and a minimum margin for that pair under a partner,
    ''' while DeleteDiscountItem takes only the partner and the ID.
    ''' </summary>
    Function GetDiscountItems(ByVal ID As Integer, ByVal Typ As InterfaceDefinition.Produkty.Enums.UrovenSkladu) As DiscountItemsList
    Function GetDiscountItemsInclValues(ByVal IDPartner As Integer) As DiscountItemsInclValuesList
    Sub SetDiscountItem(ByVal PartnerID As Integer, ByVal ID As Integer, ByVal Typ As InterfaceDefinition.Produkty.Enums.UrovenSkladu, ByVal Discount As Double, ByVal MinMargin As Double)
    Sub DeleteDiscountItem(ByVal PartnerID As Integer, ByVal ID As Integer)
#End Region

    ReadOnly Property SearchLinks() As SearchLinks
    Function SearchLinksByType2(ByVal registeredUser As Boolean) As SearchLinks2
    ReadOnly Property StockList() As RALMETECSetting.StockList
    ''' <summary>
    ''' Favourites are keyed by partner, branch and an Integer CarType in every call. Delete and add
    ''' also take the maker ID, and add stores the maker name as well.
    ''' </summary>
    Function FavoritesList(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal CarType As Integer) As FavoritesList
    Sub FavoritesDelete(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal IDManu As Integer, ByVal CarType As Integer)
    Sub FavoritesAdd(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal ManuID As Integer, ByVal ManuName As String, ByVal CarType As Integer)
    Sub FavoritesReset(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal CarType As Integer)

    Function GetMarkSelection(ByVal ListOfIDs As List(Of Integer), ByVal IDPartner As Integer, ByVal shopID As Integer) As BrandPreferenceConfiguration

    ''' <summary>
    ''' Adds or removes a brand under a tree node for a partner. The node ID is a Long and the brand
    ''' ID an Integer.
    ''' </summary>
    Sub Favorites_TecDocMarkAdd(ByVal partnerID As Integer, ByVal nodeID As Long, ByVal brandID As Integer)
    Sub Favorites_TecDocMarkRemove(ByVal partnerID As Integer, ByVal nodeID As Long, ByVal brandID As Integer)

    ''' <summary>
    ''' The terms properties come without a parameter and with a language ID. Only the parameterless
    ''' forms have a matching Has property, so presence can be checked without a language.
    ''' </summary>
    ReadOnly Property TradingTerms() As String
    ReadOnly Property HasTradingTerms() As Boolean
    ReadOnly Property DeliveryTerms() As String
    ReadOnly Property HasDeliveryTerms() As Boolean
    ReadOnly Property ReclamationTerms() As String
    ReadOnly Property HasReclamationTerms() As Boolean
    ReadOnly Property LoginTerms As String
    ReadOnly Property LoginTerms(ByVal IDLang As Integer) As String
    ReadOnly Property TradingTerms(ByVal langID As Integer) As String
    ReadOnly Property DeliveryTerms(ByVal langID As Integer) As String
    ReadOnly Property ReclamationTerms(ByVal langID As Integer) As String

    ''' <summary>
    ''' A parameterised property keyed by cost-centre ID that returns order-creating parameters.
    ''' </summary>
    ReadOnly Property PrintOrder(ByVal IDStredisko As Integer) As RALMETEC.OrderCreatingParams
#Region "GoogleAnalytics"
    ''' <summary>
    ''' Both members are keyed by the same OrderID; one returns a single header and the other a list
    ''' of items.
    ''' </summary>
    Function GAOrderHeader(ByVal OrderID As Integer) As GAOrderHeader
    Function GAOrderItems(ByVal OrderID As Integer) As List(Of GAOrderItem)
#End Region

    Function GetCarBodyExcludeTypes() As List(Of String)
    Function GetCarBodyExcludeItems() As List(Of CarBodyExcludeItem)

#Region "WebServiceExchange"
    Function PromotionsList(ByVal ActiveOnly As Boolean) As wsResponsePromotionsList
    Function PromotionDetail(ByVal PromotionID As Integer, ByVal url As String, ByVal AbsPath As String, ByVal RelPath As String) As wsResponsePromotionDetail
#End Region

    ''' <summary>
    ''' Per-partner settings are stored as strings under a code. The Int, Bool and BoolN readers
    ''' each take a default of their own type. BoolN takes and returns Boolean?, so Nothing can pass
    ''' through both ways.
    ''' </summary>
    Function GetSettings(ByVal partnerID As Integer, ByVal settingsCode As String) As String
    Function GetSettingsInt(ByVal partnerID As Integer, ByVal settingsCode As String, ByVal defVal As Integer) As Integer
    Function GetSettingsBool(ByVal partnerID As Integer, ByVal settingsCode As String, ByVal defVal As Boolean) As Boolean
    Function GetSettingsBoolN(ByVal partnerID As Integer, ByVal settingsCode As String, ByVal defVal As Boolean?) As Boolean?
    Sub SetSettings(ByVal partnerID As Integer, ByVal settingsCode As String, ByVal settingsValue As String)

    Function IsRaltavan(ByVal productID As Object) As Boolean

    ''' <summary>
    ''' All three take the partner ID as Object, so the compiler accepts any value including
    ''' Nothing.
    ''' </summary>
    Function GetBonus(ByVal partnerID As Object) As Integer
    Function GetBonusContract(ByVal partnerID As Object) As BonusContract
    Function GetActionProgress(ByVal partnerID As Object) As ActionProgress
#Region "CMS"
    Function GetMenuItems(ByVal menuCategory As Integer, ByVal lang As Integer) As MenuItemsList
    Function GetWebPage(ByVal pageID As Integer) As WebPage
    ''' <summary>
    ''' Takes a page ID and a path string and returns the page as a String.
    ''' </summary>
    Function GetWebPageXml(ByVal pageID As Integer, ByVal path As String) As String
    Function GetWebPages(ByVal pageCategoryID As Integer) As List(Of WebPage)
    Function GetWebPagesByLang(ByVal lang As Enums.Languages) As List(Of WebPage)
    Function GetSeo(ByVal seo As String) As SeoInfo
#End Region

#Region "Zpetna logistika"
    ''' <summary>
    ''' The date bounds are nullable, so Nothing can be passed for either end of the range.
    ''' ZpetneListy_Create returns an Integer, and ZpetneListy_CreateItem takes a listID Integer.
    ''' Quantities here are Decimal while the price is Double.
    ''' </summary>
    Function ZpetneListy_List(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal dateFrom As Date?, ByVal dateTo As Date?, ByVal number As String) As ZpetneListySeznam
    Function ZpetneListy_Reasons() As Ciselnik
    Function ZpetneListy_Create(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal IDStredisko As Integer, ByVal Poznamka As String, ByVal IDDocumentItem As Integer, ByVal Qty As Decimal) As Integer
    Function ZpetneListy_CreateItem(ByVal listID As Integer, ByVal IDDocumentItem As Integer, ByVal IDVydejka As Integer, ByVal Qty As Decimal, ByVal reason As Integer, ByVal Poznamka As String, ByVal volnyOdkup As Boolean, ByVal cena As Double, ByVal idSkupinaOdkup As Integer, ByVal overLimit As Boolean, ByVal blokovatOdkup As Boolean) As Integer
    Function ZpetneListy_GetRCPriceOdkup(ByVal IDSkupina As Integer) As Double
#End Region


#Region "ConsumpruceOverview"
    Function PrehledProdeje(ByVal partnerID As Integer, ByVal skupinaID As Integer, ByVal zobrazitDodavatele As Boolean) As PrehledProdeje.PrehledProdejeSeznam
#End Region

    Function GetDeliveryTimes(ByVal idType As DeliveryTerms.Enums.DeliveryTimeTypes) As DeliveryTimesList
    Function GetDeliveryTimes2Customer(ByVal partnerID As Integer) As DeliveryTimes2CustomerList
    ''' <summary>
    ''' ProductIDs is an untyped 1-based Collection, so its elements reach the implementation as
    ''' Object.
    ''' </summary>
    Function GetCatalogItemPrice(ByVal IDZakaznik As Integer, ByVal IDPrijemce As Integer, ByVal ProductIDs As Collection, ByVal UseEshopDiscount As Boolean, ByVal us As UserSettingClass) As CatalogItemPriceResult

    ''' <summary>
    ''' Both PDF builders take a recipient ID, a cost-centre ID, relative and absolute folders and
    ''' ConnectionParams, and return a String. Only the invoice form takes report folder and
    ''' language arguments.
    ''' </summary>
    Function CreateInvoicePDF(ByVal idDoklad As Integer, ByVal idPrijemce As Integer, ByVal idStredisko As Integer, ByVal relFolder As String, ByVal absFolder As String, ByVal connParams As ConnectionParams, ByVal reportBaseFolder As String, ByVal reportBaseLang As String, Optional ByVal Number As String = "") As String
    Function CreateDeliveryNotePDF(ByVal idDoklad As Integer, ByVal idPrijemce As Integer, ByVal idStredisko As Integer, ByVal relFolder As String, ByVal absFolder As String, ByVal connParams As ConnectionParams) As String

    ''' <summary>
    ''' One stock and the other stocks are read separately, each for a product and a stock ID, and
    ''' both return Double.
    ''' </summary>
    Function GetQuantityOnStock(ByVal idProdukt As Integer, ByVal idSklad As Integer) As Double
    Function GetQuantityOnOtherStocks(ByVal idProdukt As Integer, ByVal idSklad As Integer) As Double

    ''' <summary>
    ''' Block and unblock take only a partner ID. UserIsBlocked further down reads a blocked state
    ''' by an ID.
    ''' </summary>
    Sub BlockPartner(ByVal idPartner As Integer)
    Sub UnblockPartner(ByVal idPartner As Integer)

#Region "CenoveAkce"
    ''' <summary>
    ''' Results are SortedList(Of Integer, Action), so entries come back ordered by ascending key
    ''' and each key appears once. The available variant also takes a stock ID, and so does its
    ''' count of unconfirmed items.
    ''' </summary>
    Function GetActiveSpecItems(ByVal IDPartner As Integer) As SortedList(Of Integer, Action)
    Function GetAvailableSpecItems(ByVal IDPartner As Integer, ByVal IDSklad As Integer) As SortedList(Of Integer, Action)
    Function GetAvailableSpecItemsNotConfirmedCount(ByVal IDPartner As Integer, ByVal IDSklad As Integer) As Integer
    ''' <summary>
    ''' Builds a BasketContent from the selected items using a default currency, a payment currency
    ''' and the exchange rate between them as a Double.
    ''' </summary>
    Function GetSelectedSpecItems2BasketContent(ByVal IDPartner As Integer, ByVal IDSklad As Integer, ByVal currDef As CurrencyInfo, ByVal currPay As CurrencyInfo, ByVal exRate As Double, ByVal stockSetting As StockViewSetting) As BasketContent
    ''' <summary>
    ''' Records the evaluation and reservation status of one item within one action for a partner,
    ''' tied to an order ID. DocasnyZazam is a Boolean flag.
    ''' </summary>
    Sub SetActionSpecStatus(ByVal IDPartner As Integer, ByVal IDAkce As Integer, ByVal IDSpec As Integer, ByVal Eval As Marketing.Enums.SpecItemEvaluationTypes, ByVal IDOrder As Integer, ByVal Status As Marketing.Enums.SpecItemReservationStatus, ByVal DocasnyZazam As Boolean)

#End Region

    ''' <summary>
    ''' Reads an advert by shop and branch, and CloseAdvert takes the advert ID with the branch ID.
    ''' </summary>
    Function GetAdvert(ByVal shopID As Integer, ByVal provozovnaID As Integer) As Advert
    Sub CloseAdvert(ByVal advertID As Integer, ByVal provozovnaID As Integer)

    Function RegisterNewsletter(ByVal partnerID As Integer, ByVal email As String) As NewsletterRegistration

    ''' <summary>
    ''' Rating and comparison are keyed by partner and group ID. The rating is an Integer, and
    ''' comparison adds and removes single groups.
    ''' </summary>
    Sub AddRating(ByVal idPartner As Integer, ByVal idSkupina As Integer, ByVal rating As Integer)
    Sub ComparisonAdd(ByVal idPartner As Integer, ByVal idSkupina As Integer)
    Sub ComparisonRemove(ByVal idPartner As Integer, ByVal idSkupina As Integer)

    ''' <summary>
    ''' SearchInCars and SearchInCarsCount take the same string, so the count matches the query the
    ''' list uses.
    ''' </summary>
    Function SearchInCars(ByVal searchedstring As String) As List(Of TdQuickSearchItem)
    Function SearchInCarsCount(ByVal searchedstring As String) As Integer
    Function GetPartnerCreditInfo(ByVal partnerId As Integer) As PartnerCreditInfo
#Region "Electro"
    ''' <summary>
    ''' Every member in this region takes a login and a password string on each call, not a session.
    ''' Lookups go by code, by group, OEM and name IDs, by replacement, by a cross list or by
    ''' bearing code and brand.
    ''' </summary>
    Function GetElectroResult(ByVal loginName As String, ByVal password As String, ByVal code As String, ByVal searchByOE As Boolean) As Electro3.ElectroCatalogResult
    Function GetElectroResultByID(ByVal login As String, ByVal pwd As String, ByVal idSkupina As Integer, ByVal idOem As Integer, ByVal idNazev As Integer, ByVal parentItem As WebCatalogItem, ByVal logged As Boolean, ByVal gs As GlobalSettingClass, ByVal us As UserSettingClass) As Electro3.ElectroCatalogResult
    Function GetElectroTailGroupItemsX(ByVal loginName As String, ByVal password As String, ByVal idSkupina As Integer, ByVal idOem As Integer, ByVal idNazev As Integer, ByVal parentItem As WebCatalogItem, ByVal ss As StockViewSetting, ByVal logged As Boolean, ByVal gs As GlobalSettingClass, ByVal us As UserSettingClass) As WebCatalogResult
    Function GetElectroReplacements(ByVal loginName As String, ByVal password As String, ByVal idSkupina As Integer, ByVal idProdukt As Integer) As Electro3.ElectroCatalogResult
    Function GetElectroResultByCross(ByVal loginName As String, ByVal password As String, ByVal cross As List(Of ElectroCrossItem)) As Electro3.ElectroCatalogResult

    Function GetElectroBearingsSelection(ByVal loginName As String, ByVal password As String, ByVal code As String, ByVal brand As String) As BearingItemSelection
    Function GetElectroBearings(ByVal loginName As String, ByVal password As String, ByVal code As String, ByVal brand As String, ByVal ss As StockViewSetting, ByVal us As UserSettingClass) As Electro3.ElectroCatalogResult
#End Region
    Function CheckDeliveryNoteExist(ByVal deliveryNoteNumber As String) As Boolean

    Function GetReturnableItems(ByVal idPartner As Integer) As List(Of ReturnableItem)

    ''' <summary>
    ''' Has the same parameters and return type as the CatalogItemPrice property but is declared as
    ''' a function.
    ''' </summary>
    Function GetPriceAsync(ByVal IDSkupina As Integer, ByVal IDProdukt As Integer, ByVal US As UserSettingClass) As CatalogItemPrice

    Function GetTd2AciConfiguration() As Td2AciConfiguration
    Function IsOrderBlockedForCustomer(ByVal IDPartner As Integer, ByVal Product As String) As Boolean
#Region "Selbenix"
    Function GetSASNumber(ByVal Product As String, ByVal byCode As Boolean) As String
#End Region

    ''' <summary>
    ''' Resolves a login and password to an Integer partner ID. UserExists returns only a Boolean,
    ''' and ChangePassword returns an Integer.
    ''' </summary>
    Function GetPartnerID(ByVal Login As String, ByVal Pw As String) As Integer

#Region "API"
    Function ExportXmlFeed(ByVal ID As Integer) As String
#End Region

    ''' <summary>
    ''' The branch and address members are keyed by branch ID. GetProviderTranslateCenterName adds a
    ''' cost-centre and a language ID.
    ''' </summary>
    Function GetAdrBranchesList(ByVal ID As Integer) As List(Of Provozovna)
    Function UserIsBlocked(ByVal ID As Integer) As Boolean
    Function GetParentCurrency(ByVal IDParent As Integer) As ParentCurrency
    Function GetKaucja(ByVal IDProdukt As Integer) As Double

    Function GetBranchDetails(ByVal IDProvozovna As Integer) As BranchDetail
    Function GetParentDeliveryAddress(ByVal IDProvozovna As Integer) As DeliveryAddress
    Function GetProviderTranslateCenterName(ByVal IDProvozovna As Integer, ByVal IDStredisko As Integer, ByVal IDLang As Integer) As ProviderAdressNameTranslation

    Function InfoMessageAboutPriceInGridAndDetail(ByVal IDLang As Integer) As String

#Region "Laximo"
    ''' <summary>
    ''' Takes the same arguments as the other catalog conversion to WebCatalogResult except for the
    ''' type of the first one, so its output can go through the same details and stock-state steps.
    ''' </summary>
    Function LaximoResultToWebCatalogResult(ByVal Result As LaximoResult, ByVal StockSetting As StockViewSetting, ByVal ViewTecDocOtherNo As Boolean, ByVal TecDocResultTime As Long, ByVal logged As Boolean, ByVal US As UserSettingClass, ByVal gs As GlobalSettingClass, ByVal itemType As WebCatalogItem.WebCatalogItemSourceType, ByVal aciPartner As Integer, ByVal lang As Enums.Languages) As WebCatalogResult
#End Region

    ''' <summary>
    ''' The unchecked count takes a start DateTime. SetDeliveryNoteConfirmation writes an Integer
    ''' state and a note for one delivery note.
    ''' </summary>
    Function GetUncheckedDeliveryNotesCount(ByVal IDPartner As Integer, ByVal fromDate As DateTime) As Integer
    Sub SetDeliveryNoteConfirmation(ByVal DeliveryNoteID As Integer, ByVal State As Integer, ByVal Note As String)
    Function SearchInSystemByPrefixAndIndex(ByVal prefix As String, ByVal index As String) As String
    Function SearchInSystemToWebCatalogResultWithPrefixAndindex(ByVal Kod As String, ByVal Rezim As Enums.SearchModeTextPosition, ByVal Location As Enums.CatalogSearchLocation, ByVal PrefixB As Boolean, ByVal PrefixS As String, ByVal StockSetting As StockViewSetting, ByVal US As UserSettingClass, ByVal lang As Enums.Languages, ByVal edi As Boolean, ByVal ignoreOnShopCond As Boolean) As WebCatalogResult
    Function GetParentCentralID(ByVal IDPartner As Integer) As Integer
    Function GetLogo(ByVal lang As Enums.Languages) As String
    Function ChangePassword(ByVal login As String, ByVal passOld As String, ByVal passNew As String) As Integer
    Function UserExists(ByVal login As String, ByVal pwd As String) As Boolean
    ''' <summary>
    ''' DeleteItemsNotOnStock and RemoveNotOrderedItemsFromBasket both take a BasketContent and
    ''' return a BasketContent, so callers use the returned value rather than the argument.
    ''' </summary>
    Function DeleteItemsNotOnStock(ByVal IDZak As Integer, ByVal IDSklad As Integer, ByVal bsk As BasketContent) As BasketContent
    Function GetLaximoAliases() As List(Of LaximoAlias)
    Function PocetproduktyNaSloucenemSklade(ByVal IDSklad As Integer, ByVal IDSkupina As Integer) As Integer
    ''' <summary>
    ''' Invoice IDs in the two confirmation members are Long, unlike the Integer IDs used elsewhere.
    ''' </summary>
    Sub UpdateInvoiceConfirmedStatus(ByVal IDInvoice As Long, ByVal Status As Boolean)
    Function ConfirmInvoiceStatus(ByVal InvoiceID As Long) As Boolean
    Function GetSelbenixOverduePaymentMessage(ByVal Login As String) As String
    Function Skladem(ByVal kod As String) As Boolean

    Function GetZmenaHesla(ByVal id As Integer) As Boolean
    Function GetDopravyZasilkovny() As List(Of Doprava)
    Function GetEmailBasedOnLanguage(ByVal langID As Integer) As String
    Function GetSelbenixBranchDetails(ByVal partnerID As Integer) As String()
    Function GetCustomDeliveryAddresses(ByVal partnerID As Integer) As Collection
    Function GetcustomDeliveryAddress(ByVal addressID As Integer) As DeliveryAddress
    ''' <summary>
    ''' GS and UserSetting are passed ByRef, so the implementation can replace the caller's
    ''' references and the caller sees the new objects after the call.
    ''' </summary>
    Sub CreateCSVFeed(ByRef GS As GlobalSettingClass, ByRef UserSetting As UserSettingClass, ByVal path As String)
    Function OverLimitText(ByVal langID As Integer) As String
    Function GetUserByCPUID(ByVal cpuID As String) As UserLogin

    ''' <summary>
    ''' Takes the basket with the partner, branch and stock IDs and returns a BasketContent.
    ''' </summary>
    Function RemoveNotOrderedItemsFromBasket(ByVal BasketItems As BasketContent, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal IDSklad As Integer) As BasketContent

    Function changeNameOfTecDocSortimentGroups(ByVal groups As TecDocSortimentGroupsGroupedResult, ByVal langID As Integer) As TecDocSortimentGroupsGroupedResult

    ''' <summary>
    ''' The settings argument named StockSettings is typed GlobalSettingClass, not StockViewSetting.
    ''' HasSuggestedItems takes only the product ID.
    ''' </summary>
    Function GetSuggestedItems(ByVal IDProduct As Integer, ByVal US As UserSettingClass, ByVal StockSettings As GlobalSettingClass, ByVal LangID As Integer) As WebCatalogResult
    Function HasSuggestedItems(ByVal IDProduct As Integer) As Boolean
    Function GetInvoicePriceSums(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Doklad As String, ByVal KodZbozi As String, ByVal overdueOnly As Boolean, ByVal LockedOnly As Boolean, ByVal IDlang As Enums.Languages, Optional ByVal DocumentType As Enums.DocumentTypes = DocumentTypes._NA) As Double()


    ''' <summary>
    ''' Carries the outcome of LogIn and is marked Serializable, so runtime serialization captures
    ''' its private fields, including the backing fields of the auto-properties, by name. Renaming a
    ''' field changes the serialized form. There is no parameterless constructor, so every instance
    ''' is built with an outcome and IDs.
    ''' </summary>
    <Serializable()> Class LogInResponse
        ''' <summary>
        ''' odpoved na prihlaseni
        ''' </summary>
        ''' <remarks></remarks>
        Enum LoginResponse
            ''' <summary>
            ''' Every value is set explicitly, so reordering the members does not change the number
            ''' each one converts to. _NA is the initial value of the response field.
            ''' </summary>
            _NA = -1
            OK = 1
            USER_NOTEXISTS = 2
            USER_ARCHIVED = 3
            USER_BLOCKED = 4
            ERR = 9
        End Enum

        ''' <summary>
        ''' All IDs start at -1, and a constructor always overwrites the response, partner and
        ''' branch fields.
        ''' </summary>
        Private iReponse As LoginResponse = LoginResponse._NA
        Private iIDPartner As Integer = -1
        Private iIDPartnerProvozovna As Integer = -1
        Private _IDParent As Integer = -1
        Private _EnableRegistration As Boolean = False
        Public Sub New(ByVal Rsp As LoginResponse, ByVal IDPartner As Integer, ByVal IDPartnerProvozovna As Integer, ByVal idParent As Integer)
            iReponse = Rsp
            iIDPartner = IDPartner
            iIDPartnerProvozovna = IDPartnerProvozovna
            ' IIf evaluates both branches and returns Object, which is converted back to Integer
            ' on assignment. Any parent ID of zero or below becomes -1: idParent 0 gives -1, -3
            ' gives -1, and 7 stays 7.
            _IDParent = IIf(idParent <= 0, -1, idParent)
            ' Roles starts as an empty list in both constructors. Its setter is public, so callers
            ' can still replace it, Nothing included.
            Roles = New List(Of String)
        End Sub

        ''' <summary>
        ''' Same as the first constructor plus EnableRegistration. Through the first constructor
        ''' that flag stays False from its initializer.
        ''' </summary>
        Public Sub New(ByVal Rsp As LoginResponse, ByVal IDPartner As Integer, ByVal IDPartnerProvozovna As Integer, ByVal idParent As Integer, ByVal EnableRegistration As Boolean)
            iReponse = Rsp
            iIDPartner = IDPartner
            iIDPartnerProvozovna = IDPartnerProvozovna
            _IDParent = IIf(idParent <= 0, -1, idParent)
            _EnableRegistration = EnableRegistration
            Roles = New List(Of String)
        End Sub

        ReadOnly Property Response As LoginResponse
            Get
                Return iReponse
            End Get
        End Property

        ReadOnly Property IDPartner As Integer
            Get
                Return iIDPartner
            End Get
        End Property

        ReadOnly Property IDPartnerProvozovna As Integer
            Get
                Return iIDPartnerProvozovna
            End Get
        End Property
        ReadOnly Property IDParent() As Integer
            Get
                Return _IDParent
            End Get
        End Property
        ReadOnly Property EnableRegistration() As Boolean
            Get
                Return _EnableRegistration
            End Get
        End Property
        ''' <summary>
        ''' True when the branch ID is -1 or equals the partner ID. Partner 10 with branch 10 gives
        ''' True, partner 10 with branch 12 gives False, and branch -1 gives True for any partner.
        ''' Or evaluates both comparisons, which is harmless because neither has side effects.
        ''' </summary>
        ReadOnly Property JeCentrala As Boolean
            Get
                Return IDPartnerProvozovna = -1 Or IDPartner = IDPartnerProvozovna
            End Get
        End Property

        ''' <summary>
        ''' Both service IDs default to -1 and are set only through their public setters, since no
        ''' constructor takes them.
        ''' </summary>
        Public Property IDService As Integer = -1
        Public Property IDServiceUser As Integer = -1
        Public Property Roles As List(Of String)

    End Class

    ''' <summary>
    ''' The values are explicit, so converting a member to Integer yields exactly that value
    ''' whatever the declaration order.
    ''' </summary>
    Enum AccountActivationStatus
        AccountDoesNotExist = -1
        AccountNotActivatedYet = 0
        AccountAlreadyActivated = 1
    End Enum

    ''' <summary>
    ''' Both flags are set only by the constructor and exposed read-only, so an instance does not
    ''' change after creation. The False initializers are always overwritten by the constructor
    ''' arguments.
    ''' </summary>
    <Serializable()> Class WsExportRightsResponse
        Private _exportInvoices As Boolean = False
        Private _exportDeliveryNotes As Boolean = False
        Public Sub New(ByVal exportInvoices As Boolean, ByVal exportDeliveryNotes As Boolean)
            _exportInvoices = exportInvoices
            _exportDeliveryNotes = exportDeliveryNotes
        End Sub
        ReadOnly Property ExportInvoices As Boolean
            Get
                Return _exportInvoices
            End Get
        End Property
        ReadOnly Property ExportDeliveryNotes As Boolean
            Get
                Return _exportDeliveryNotes
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same pattern with one flag: set in the constructor, read-only after, and marked Serializable
    ''' like the other nested result types.
    ''' </summary>
    <Serializable()> Class WsImportRightsResponse
        Private _importOrders As Boolean = False
        Public Sub New(ByVal importOrders As Boolean)
            _importOrders = importOrders
        End Sub
        ReadOnly Property ImportOrders As Boolean
            Get
                Return _importOrders
            End Get
        End Property
    End Class

End Interface
