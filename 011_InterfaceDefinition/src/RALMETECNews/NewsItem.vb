' Models a news or promotion entry with its validity window, audience, display options, banner
' images and linked action products. Three constructor overloads each set a different subset of
' fields and leave the rest at their declared defaults. Images, HTML text, action items and link
' type can also be changed later through settable properties. DaysToEnd works out the remaining
' days from the end date at the moment it is read.
Namespace RALMETECNews
    <Serializable()> Public Class NewsItem
        ''' <summary>
        ''' Each default applies whenever a constructor does not assign that field. The banner
        ''' fields start as CatalogItemImage objects built with -1 rather than Nothing.
        ''' </summary>
        Private iID As Integer = -1
        Private iDateStart As Date = Nothing
        Private iDateEnd As Date = Nothing
        Private iType As NewsItemType = NewsItemType._NA
        Private iInfoType As NewsItemViewOptions = NewsItemViewOptions.Everywhere
        Private iUserType As NewsItemUserType = NewsItemUserType.Everybody
        Private iName As String = ""
        Private iDescription As String = ""
        ''' <summary>
        ''' Starts as an empty WebCatalogResult, so ActionItems is not Nothing unless a caller
        ''' assigns Nothing.
        ''' </summary>
        Private iActionItems As RALMETEC.WebCatalogResult = New RALMETEC.WebCatalogResult
        Private iBannerImage As RALMETEC.CatalogItemImage = New RALMETEC.CatalogItemImage(-1)
        Private iBannerImageSmall As RALMETEC.CatalogItemImage = New RALMETEC.CatalogItemImage(-1)
        Private iBannerImageSlider As RALMETEC.CatalogItemImage = New RALMETEC.CatalogItemImage(-1)
        Public Property ExternalUrl As String = String.Empty

        Private iHTMLText As String = ""
        Private iProdsInPreviewDisplayType As NewsActionProductsDisplayType = NewsActionProductsDisplayType.NotDisplayed

        ''' <summary>
        ''' Has no initializer, so it starts at the enum's zero value, which is Detail rather than
        ''' None.
        ''' </summary>
        Private iNewsLinkType As NewsLinkType
        Public Enum NewsLinkType
            None = -1
            Detail = 0
            External = 1
        End Enum

        ''' <summary>
        ''' This is the full overload; the slider banner is not a parameter and keeps its default
        ''' image.
        ''' </summary>
        Public Sub New(ID As Integer, Type As NewsItemType, InfoType As NewsItemViewOptions, UserType As NewsItemUserType, DateStart As Date, DateEnd As Date,
                           Name As String, Description As String, BannerImage As RALMETEC.CatalogItemImage, BannerImageSmall As RALMETEC.CatalogItemImage,
                           HTMLText As String)
            iID = ID
            iType = Type
            iUserType = UserType
            iDateStart = DateStart
            iDateEnd = DateEnd
            iName = Name
            iDescription = Description
            iInfoType = InfoType
            iBannerImage = BannerImage
            iBannerImageSmall = BannerImageSmall
            iHTMLText = HTMLText
        End Sub
        ''' <summary>
        ''' Leaves every field at its declared default, including the Everywhere and Everybody
        ''' options and the -1 banner images.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Matches the full overload, except that the audience is always set to Everybody.
        ''' </summary>
        Public Sub New(ID As Integer, Type As NewsItemType, InfoType As NewsItemViewOptions, DateStart As Date, DateEnd As Date,
                           Name As String, Description As String, BannerImage As RALMETEC.CatalogItemImage, BannerImageSmall As RALMETEC.CatalogItemImage,
                           HTMLText As String)
            iID = ID
            iType = Type
            iUserType = NewsItemUserType.Everybody
            iDateStart = DateStart
            iDateEnd = DateEnd
            iName = Name
            iDescription = Description
            iInfoType = InfoType
            iBannerImage = BannerImage
            iBannerImageSmall = BannerImageSmall
            iHTMLText = HTMLText
        End Sub
        ''' <summary>
        ''' In this short overload, InfoType stays Everywhere, the banners keep their -1 defaults
        ''' and HTMLText stays empty.
        ''' </summary>
        Public Sub New(ID As Integer, Type As NewsItemType, userType As NewsItemUserType, DateStart As Date, DateEnd As Date,
                           Name As String, Description As String)
            iID = ID
            iType = Type
            iUserType = userType
            iDateStart = DateStart
            iDateEnd = DateEnd
            iName = Name
            iDescription = Description
        End Sub


        Public ReadOnly Property ID As Integer
            Get
                Return iID
            End Get
        End Property
        Public ReadOnly Property Type As NewsItemType
            Get
                Return iType
            End Get
        End Property
        Public Property NewsLinkT As NewsLinkType
            Get
                Return iNewsLinkType
            End Get
            Set(value As NewsLinkType)
                iNewsLinkType = value
            End Set
        End Property
        Public ReadOnly Property InfoType As NewsItemViewOptions
            Get
                Return iInfoType
            End Get
        End Property
        Public ReadOnly Property UserType As NewsItemUserType
            Get
                Return iUserType
            End Get
        End Property
        Public ReadOnly Property DateStart As Date
            Get
                Return iDateStart
            End Get
        End Property
        Public ReadOnly Property DateEnd As Date
            Get
                Return iDateEnd
            End Get
        End Property
        Public ReadOnly Property Name As String
            Get
                Return iName
            End Get
        End Property
        Public ReadOnly Property Description As String
            Get
                Return iDescription
            End Get
        End Property
        Public Property HTMLText As String
            Get
                Return iHTMLText
            End Get
            Set(ByVal value As String)
                iHTMLText = value
            End Set
        End Property

        Public Property BannerImage As RALMETEC.CatalogItemImage
            Get
                Return iBannerImage
            End Get
            Set(ByVal Value As RALMETEC.CatalogItemImage)
                iBannerImage = Value
            End Set
        End Property
        Public Property BannerImageSmall As RALMETEC.CatalogItemImage
            Get
                Return iBannerImageSmall
            End Get
            Set(ByVal Value As RALMETEC.CatalogItemImage)
                iBannerImageSmall = Value
            End Set
        End Property
        Public Property BannerImageSlider As RALMETEC.CatalogItemImage
            Get
                Return iBannerImageSlider
            End Get
            Set(ByVal Value As RALMETEC.CatalogItemImage)
                iBannerImageSlider = Value
            End Set
        End Property
        ''' <summary>
        ''' Action items
        ''' </summary>
        Public Property ActionItems As RALMETEC.WebCatalogResult
            Get
                Return iActionItems
            End Get
            Set(ByVal value As RALMETEC.WebCatalogResult)
                iActionItems = value
            End Set
        End Property
        ''' <summary>
        ''' Days to end
        ''' </summary>
        Public ReadOnly Property DaysToEnd As Integer
            Get
                Try
                    ' Subtracts the current time from the end date in ticks, and TimeSpan.Days
                    ' truncates toward zero. For example, 36 hours left gives 1, 12 hours past
                    ' gives 0 and 60 hours past gives -2. An end date left at Nothing is
                    ' Date.MinValue, which gives a large negative count. Any exception returns 0.
                    Dim t As New TimeSpan(iDateEnd.Ticks - Now.Ticks)
                    Return t.Days
                Catch
                    Return 0
                End Try
            End Get
        End Property
        ''' <summary>
        ''' Starts as NotDisplayed until a caller sets it.
        ''' </summary>
        Public Property ProdsInPreviewDisplayType As NewsActionProductsDisplayType
            Get
                Return iProdsInPreviewDisplayType
            End Get
            Set(value As NewsActionProductsDisplayType)
                iProdsInPreviewDisplayType = value
            End Set
        End Property
        ''' <summary>
        ''' Auto-implemented and unrelated to the BannerImage objects; nothing in this class assigns
        ''' it.
        ''' </summary>
        Public Property BannerImageUrl As String
    End Class


End Namespace
