' Page, module, search and catalogue enums, plus a pair of vehicle ids. Several enums give 0 to a
' real member, so an unset field reads as that member. SearchHistoryType holds both single and
' combined search kinds as plain codes.
Namespace RALMETEC

    Public Enum AIS_AvailableModules As Integer
        Ad = 1
        Audit = 2
        Basket = 3
        Bg = 4
        Co = 5
        Common = 6
        Info = 7
        Lt = 8
        Md = 9
        Sos = 10
        Td = 11
        Tm = 12
        Vt = 13
        Wd = 14
    End Enum

    Public Enum AIS_EnglineListDetailInfoIDKey As Integer
        EngineCode = -4
        MadeFrom = 3
        MadeTo = 4
        PowerKW = 5
        Capacity = 6
        FuelType = 10
    End Enum

    ''' <summary>
    ''' Both ids are Integer fields, so a new value holds 0 in each until set.
    ''' </summary>
    Public Structure AIS_TecDocVehicleData
        Public TecDocVehicleTypeID As Integer
        Public TecDocEngineID As Integer
    End Structure

    Public Enum ActionType As Integer
        AddToBasket = 1
        AddToOffer = 2
        AddToInvoice = 3
    End Enum

    Public Enum PageMessageType As Integer
        Info = 0
        Success = 1
        Warning = 2
        [Error] = 3
    End Enum

    ''' <summary>
    ''' States run 0 to 23 without gaps, with Undefined at 0 as the default.
    ''' </summary>
    Public Enum PageState As Integer
        Undefined = 0
        UndefinedElectro1 = 1
        UndefinedElectro2 = 2
        UndefinedElectro3 = 3
        Help = 4
        TecDocSelector = 5
        TecDocConstGroupsSelector = 6
        TecDocArticleSelector = 7
        TecDocPropertySelector = 8
        UniSelector = 9
        UniSelectorPlusGrid = 10
        AciRoot = 11
        AciTree = 12
        CarBodySelector = 13
        Grid = 14
        GridIncludingReplacements = 15
        Detail = 16
        Spz = 17
        Basket = 18
        PreviousPage = 19
        DirectSearchStartPoint = 20
        OeItems = 21
        DiscountsList = 22
        DiscountsNew = 23
    End Enum

    Public Enum PageStateZpetneListy As Integer
        ItemsList = 0
        ItemDetail = 1
        NewItem = 2
        NewItemFree = 3
        DocumentsList = 4
        GroupsList = 5
    End Enum

    ''' <summary>
    ''' OK is 0, so an unset ResultStatus reads as OK.
    ''' </summary>
    Public Enum ResultStatus As Integer
        OK = 0
        DataError = 1
        AccessNotAllowed = 2
    End Enum

    <Serializable()>
    Public Enum SEOType As Integer
        Page = 1
        Actuality = 2
        Category = 3
        Product = 4
    End Enum

    ''' <summary>
    ''' Values are single codes, not bit flags. AllstarOE Or AllstarCode gives 5 Or 9 = 13, which is
    ''' ByCarManu, so combined cases have their own codes 97 to 99. ByPartner to ByCarType continue
    ''' at 12 to 14, after Fulltext at 11.
    ''' </summary>
    Public Enum SearchHistoryType As Integer
        _NA = -1
        TecDoc_Application = 1
        TecDoc_Number = 2
        System_Number = 3
        Universal = 4
        AllstarOE = 5
        ACI = 6
        CarBody = 7
        Heureka = 8
        AllstarCode = 9
        AllstarFulltext = 10
        Fulltext = 11
        AllstarOE_OR_AllstarCode = 98
        TecDoc_Number_OR_System_Number = 99
        ' Jmena, pod kterymi historii hledani pise a cte katalog TecDoc (055).
        ByCar = TecDoc_Application
        ByNumber = TecDoc_Number
        ByPartner = 12
        ByCarManu = 13
        ByCarType = 14
        _ByTechParameters = 97 ' ByCarManu nebo ByCarType
    End Enum

    Public Enum SearchType As Integer
        Equals = 0
        StartsWith = 1
        EndsWith = 2
        Contains = 3
    End Enum

    ''' <summary>
    ''' Classic is 0, so an unset StockType reads as Classic.
    ''' </summary>
    Public Enum StockType As Integer
        Classic = 0
        Distribution = 1
        Aci = 2
        Trost = 3
        Hart = 4
        Autocora = 5
    End Enum

    <Serializable()>
    Public Enum WebCatalogType As Integer
        TecDoc = 0
        System = 1
        Aci = 2
        CarBody = 3
        Allstar = 4
        Laximo = 5
    End Enum
End Namespace
