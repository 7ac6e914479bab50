' News item kinds, audiences, view places and display layouts, most with -1 or 0 for not set.
Namespace RALMETECNews


    Public Enum NewsItemType
        _NA = -1
        News = 1
        Action = 2
        Baner = 3
        Info = 4
        EshopNews = 9
    End Enum

    ''' <summary>
    ''' Everybody is 1, RegisteredOnly 2 and NotRegisteredOnly 3. This differs from
    ''' Enums.ModuleAvailability, where NotRegisteredOnly is 1 and RegisteredOnly is 2.
    ''' </summary>
    Public Enum NewsItemUserType
        Everybody = 1
        RegisteredOnly
        NotRegisteredOnly
    End Enum
    Public Enum NewsItemViewOptions
        _NA = -1
        Everywhere = 0
        JustOnLogin = 2
        JustInside = 3
    End Enum
    Public Enum NewsActionProductsDisplayType
        NotDisplayed = 0
        Tiles = 2
        Carousel = 3
    End Enum
    Public Enum NewsDisplayType 'pokud bude pridavano dalsi tak pozor! kvuli wsdl!
        None = 0
        MiddleSide = 1
        MiddleSideSlider = 2
        RightSide = 3
    End Enum

End Namespace
