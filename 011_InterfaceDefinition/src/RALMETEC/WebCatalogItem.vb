' Wraps one catalogue search result that may come from TecDoc, Laximo, the system catalogue, its
' cross table or other sources, and picks which part supplies the displayed number, brand and
' name. ItemSourceType, given at construction or set later, selects the branch that Number, Brand
' and Name take. Within a branch, the Valid flags of the catalogue and cross items decide the
' fallback. Every part starts as a new empty instance, so a constructor leaves any part it does
' not receive at that default. ID, IDElectro and GetItemKey build string keys from the parts'
' identifiers.
Imports InterfaceDefinition.RALMETEC.CatalogItem
Imports InterfaceDefinition.RALMETEC.TecDocItem

Namespace RALMETEC
    <Serializable()> Public Class WebCatalogItem

#Region "Property"
        Private iItemSourceType As WebCatalogItemSourceType = WebCatalogItemSourceType._NA
        Private iTecDocItem As New TecDocItem
        Private iLaximoItem As New RALMETECLaximo.LaximoItem
        Private iCatalogItem As New CatalogItem
        Private iCatalogItemDetail As New CatalogItemDetail 'zde budou detailni info o produktu(cena...)
        Private iWebCatalogDetail As New WebCatalogItemDetail
        Private iProducts As New CatalogItemDetailResult_FullList
        Public ReadOnly Property ID() As String
            Get
                ' Joins the TecDoc ArticleID, the catalogue IDSkupina and the cross IDOem. With
                ' the default CrossItem the last part is -1: ArticleID 123 and IDSkupina 45 give
                ' "ID_123_45_-1". This is the same text as GetItemKey, but without its exception
                ' guard.
                Return "ID_" & iTecDocItem.ArticleID & "_" & CatalogItem.IDSkupina & "_" & CrossItem.IDOem
            End Get
        End Property
        Public ReadOnly Property IDElectro() As String
            Get
                ' Puts the cross IDOem first and the detail's IDProdukt last, so it differs from
                ' ID in both order and content.
                Return "ID_" & Me.CrossItem.IDOem & "_" & Me.CatalogItem.IDSkupina & "_" & Me.CatalogItemDetail.IDProdukt
            End Get
        End Property

        ''' <summary>
        ''' Read by Name: when True, a TecDoc item takes the catalogue-name path even if its TecDoc
        ''' part is valid.
        ''' </summary>
        Public Property IsPostCross() As Boolean = False

        ''' <summary>
        ''' The default cross item is invalid and has IDOem -1, which ID, IDElectro and GetItemKey
        ''' then embed.
        ''' </summary>
        Private iCrossItem As New CrossItem
        Private iParentItem As WebCatalogItem = Nothing
        Private iTailGorupsCount As Integer = 0
        Private iViewTypeItem As Enums.ItemViewTypes = Enums.ItemViewTypes.DetailList
        Private iViewTypePrice As Enums.PriceViewTypes = Enums.PriceViewTypes.View_End_Customer
        Private iReturnsInfo As String = ""
        Public Property Filtered() As Boolean = False
#End Region

#Region "Construtor"
        ''' <summary>
        ''' Starts False. SetNew is the only member that changes it, and no member resets it.
        ''' </summary>
        Private isNew As Boolean = False
        Public Function GetNew()
            Return isNew
        End Function
        Public Sub SetNew()
            isNew = True
        End Sub
        Public Function GetItemKey() As String
            ' An exception while reading the parts becomes an empty key instead of propagating.
            ' One example is a part replaced by Nothing through CrossItem or SetTecDocItem.
            Try
                Return "ID_" & Me.TecDocItem.ArticleID & "_" & Me.CatalogItem.IDSkupina & "_" & Me.CrossItem.IDOem
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Replaces the TecDoc, catalogue and detail parts; the Laximo and cross parts keep their
        ''' empty defaults.
        ''' </summary>
        Public Sub New(ByVal iTecDoc As TecDocItem _
                       , ByVal iCatalog As CatalogItem _
                       , ByVal ItemType As WebCatalogItemSourceType)
            iTecDocItem = iTecDoc
            iCatalogItem = iCatalog
            iCatalogItemDetail = New CatalogItemDetail
            iItemSourceType = ItemType
        End Sub
        ''' <summary>
        ''' Mirrors the TecDoc constructor for Laximo data. TecDocItem stays an empty instance, so
        ''' any TecDoc fallback in Number, Brand or Name reads from that empty part.
        ''' </summary>
        Public Sub New(ByVal iLaximo As RALMETECLaximo.LaximoItem _
               , ByVal iCatalog As CatalogItem _
               , ByVal ItemType As WebCatalogItemSourceType)
            iLaximoItem = iLaximo
            iCatalogItem = iCatalog
            iCatalogItemDetail = New CatalogItemDetail
            iItemSourceType = ItemType
        End Sub

        ''' <summary>
        ''' Leaves the source as _NA and every part empty. With _NA, Number and Name read the
        ''' catalogue, and Brand returns an empty string.
        ''' </summary>
        Public Sub New()

        End Sub
        Public Sub New(ByVal iCatalog As CatalogItem)

            iCatalogItem = iCatalog
            iItemSourceType = WebCatalogItemSourceType._NA
        End Sub
        Public Sub New(ByVal iCatalog As CatalogItem _
                       , ByVal ItemType As WebCatalogItemSourceType)

            iCatalogItem = iCatalog
            iItemSourceType = ItemType
        End Sub
        ''' <summary>
        ''' The only constructor that takes a CrossItem; otherwise a cross part can be set only
        ''' through the CrossItem property.
        ''' </summary>
        Public Sub New(ByVal iCatalog As CatalogItem _
                       , ByVal iCross As CrossItem _
                       , ByVal ItemType As WebCatalogItemSourceType)

            iCatalogItem = iCatalog
            iCrossItem = iCross
            iItemSourceType = ItemType
        End Sub
        ''' <summary>
        ''' CatalogElement and SearcherGrid share the value 2 with System, and Carr shares 1 with
        ''' TecDoc. Once stored they cannot be told apart, and every property branch treats them
        ''' exactly as System or TecDoc.
        ''' </summary>
        <Serializable()> Public Enum WebCatalogItemSourceType
            _NA = -1
            TecDoc = 1 ' defaultni polozka
            System = 2 ' polozka zadana ze systemu (z tabulka systemu)
            SystemCross = 3 ' polozka z cross tabulky zadaneho systemu
            ACI = 4 ' polozka zadana z vyhledavaciho okna (ACI elektro)
            ''' <summary>
            ''' Allstar, Laximo, GeneiTop, BARCODE, Cizi and _NA have no case of their own in
            ''' Number, Brand or Name. They get the trimmed catalogue code, an empty brand and the
            ''' untrimmed catalogue name.
            ''' </summary>
            Allstar = 5
            Karosarsky = 6 ' polozka zadana z vyhledavaciho okna (Karosarsky zdroj)
            Alrerex = 7
            Laximo = 8
            GeneiTop = 999 ' polozka z novehoTopSetu
            BARCODE = 1000
            Cizi = 9 ' polozka mimo systemovy katalog; Kod_Skupiny nese kod produktu
            CatalogElement = System ' technicke parametry ze systemoveho katalogu (055)
            SearcherGrid = System ' polozka z mrizky vyhledavani (055)
            Carr = TecDoc ' polozka z hledani TecDoc podle vozidla (055)
        End Enum
#End Region

        Public Property ItemSourceType As WebCatalogItemSourceType
            Get
                Return iItemSourceType
            End Get
            Set(ByVal value As WebCatalogItemSourceType)
                iItemSourceType = value
            End Set
        End Property
        Public ReadOnly Property TecDocItem() As TecDocItem
            Get
                Return iTecDocItem
            End Get
        End Property
        Public ReadOnly Property LaximoItem() As RALMETECLaximo.LaximoItem
            Get
                Return iLaximoItem
            End Get
        End Property
        ''' <summary>
        ''' The only way to replace the TecDoc part after construction, since the TecDocItem
        ''' property has no setter.
        ''' </summary>
        Public Sub SetTecDocItem(ByVal tdi As TecDocItem)
            iTecDocItem = tdi
        End Sub
        Public ReadOnly Property CatalogItem() As CatalogItem
            Get
                Return iCatalogItem
            End Get
        End Property
        Public Property CrossItem() As CrossItem
            Get
                Return iCrossItem
            End Get
            Set(ByVal value As CrossItem)
                iCrossItem = value
            End Set
        End Property
        Public Property CatalogItemDetail() As CatalogItemDetail
            Get
                Return iCatalogItemDetail
            End Get
            Set(ByVal value As CatalogItemDetail)
                iCatalogItemDetail = value
            End Set
        End Property
        Public Property Products() As CatalogItemDetailResult_FullList
            Get
                Return iProducts
            End Get
            Set(ByVal value As CatalogItemDetailResult_FullList)
                iProducts = value
            End Set
        End Property
        Public Property TechnicalInformations() As WebCatalogItemDetail
            Get
                Return iWebCatalogDetail
            End Get
            Set(value As WebCatalogItemDetail)
                iWebCatalogDetail = value
            End Set
        End Property
        Public Property ReturnsInfo() As String
            Get
                Return iReturnsInfo
            End Get
            Set(ByVal value As String)
                iReturnsInfo = value
            End Set
        End Property

        Public Property ParentItem() As WebCatalogItem
            Get
                Return iParentItem
            End Get
            Set(ByVal value As WebCatalogItem)
                iParentItem = value
            End Set
        End Property

        ''' <summary>
        ''' Results are always trimmed. Only TecDoc items honour Type. ACI, Karosarsky and Alrerex
        ''' prefer the catalogue code whenever the catalogue item is valid, whatever Type is.
        ''' SystemCross prefers the cross OEM code. All other sources use the catalogue code.
        ''' </summary>
        Default Public ReadOnly Property Number(ByVal Type As Enums.PriorizedInformationSources) As String
            Get
                If iItemSourceType = WebCatalogItemSourceType.TecDoc Then
                    ' Any other requested priority skips the catalogue and takes the TecDoc
                    ' article number.
                    If Type = Enums.PriorizedInformationSources.SystemIfExistElseTecDoc Then
                        If iCatalogItem.Valid Then
                            Return Trim(iCatalogItem.KodSkupiny)
                        Else
                            Return Trim(TecDocItem.ArticleNo)
                        End If
                    Else
                        Return Trim(TecDocItem.ArticleNo)
                    End If
                ElseIf iItemSourceType = WebCatalogItemSourceType.ACI Then
                    If iCatalogItem.Valid Then
                        Return Trim(iCatalogItem.KodSkupiny)
                    Else
                        Return Trim(TecDocItem.ArticleNo)
                    End If
                ElseIf iItemSourceType = WebCatalogItemSourceType.Karosarsky Then
                    If iCatalogItem.Valid Then
                        Return Trim(iCatalogItem.KodSkupiny)
                    Else
                        Return Trim(TecDocItem.ArticleNo)
                    End If
                ElseIf iItemSourceType = WebCatalogItemSourceType.SystemCross Then
                    ' CrossItem.Valid is True only for a CrossItem built with its five-argument
                    ' constructor. A default cross part sends this branch to the catalogue code.
                    If CrossItem.Valid Then
                        Return Trim(CrossItem.KodOem)
                    Else
                        Return Trim(CatalogItem.KodSkupiny)
                    End If
                ElseIf iItemSourceType = WebCatalogItemSourceType.Alrerex Then
                    If iCatalogItem.Valid Then
                        Return Trim(iCatalogItem.KodSkupiny)
                    Else
                        Return Trim(TecDocItem.ArticleNo)
                    End If
                Else
                    Return Trim(iCatalogItem.KodSkupiny)
                End If

            End Get
        End Property
        ''' <summary>
        ''' Besides Valid, the catalogue brand must be non-empty to win. And evaluates both sides,
        ''' so Znacka must not be Nothing even on an invalid catalogue item. Unlike Number and Name,
        ''' Alrerex always takes the TecDoc brand. Unlisted sources, Laximo included, return an
        ''' empty string.
        ''' </summary>
        Public ReadOnly Property Brand(Optional ByVal Type As Enums.PriorizedInformationSources = Enums.PriorizedInformationSources.SystemIfExistElseTecDoc) As String
            Get
                Select Case iItemSourceType
                    Case WebCatalogItemSourceType.TecDoc
                        If Type = Enums.PriorizedInformationSources.SystemIfExistElseTecDoc Then
                            If CatalogItem.Valid And CatalogItem.Znacka.Length > 0 Then
                                Return Trim(CatalogItem.Znacka)
                            Else
                                Return Trim(TecDocItem.BrandName)
                            End If
                        Else
                            Return Trim(TecDocItem.BrandName)
                        End If
                    Case WebCatalogItemSourceType.ACI
                        If CatalogItem.Valid And CatalogItem.Znacka.Length > 0 Then
                            Return Trim(CatalogItem.Znacka)
                        Else
                            Return Trim(TecDocItem.BrandName)
                        End If
                    Case WebCatalogItemSourceType.Karosarsky
                        If CatalogItem.Valid And CatalogItem.Znacka.Length > 0 Then
                            Return Trim(CatalogItem.Znacka)
                        Else
                            Return Trim(TecDocItem.BrandName)
                        End If
                    Case WebCatalogItemSourceType.SystemCross
                        If CrossItem.Valid Then
                            Return Trim(iCrossItem.Znacka)
                        Else
                            Return Trim(CatalogItem.Znacka)
                        End If
                    Case WebCatalogItemSourceType.System
                        Return Trim(CatalogItem.Znacka)
                    Case WebCatalogItemSourceType.Alrerex
                        Return Trim(TecDocItem.BrandName)
                    Case Else
                        Return ""
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Unlike Number and Brand, ACI, Karosarsky, Alrerex and the default branch return names
        ''' untrimmed. For SystemCross the catalogue name wins over the cross name, the reverse of
        ''' Number and Brand.
        ''' </summary>
        Public ReadOnly Property Name(Optional ByVal Type As Enums.PriorizedInformationSources = Enums.PriorizedInformationSources.SystemIfExistElseTecDoc) As String
            Get
                Select Case iItemSourceType
                    Case WebCatalogItemSourceType.TecDoc
                        ' When the TecDoc part is invalid or IsPostCross is set, the catalogue
                        ' name is used whatever CatalogItem.Valid says. An empty catalogue name
                        ' then gives an empty string, not a TecDoc fallback. And evaluates both
                        ' operands.
                        If TecDocItem.Valid And Not IsPostCross Then
                            If CatalogItem.Valid Then
                                ' ZobrazNazevSkupiny lets the catalogue name win even when another
                                ' priority was requested. An empty Nazev still falls back to the
                                ' TecDoc article name.
                                If CatalogItem.ZobrazNazevSkupiny Or Type = Enums.PriorizedInformationSources.SystemIfExistElseTecDoc Then
                                    If iCatalogItem.Nazev.Length > 0 Then
                                        Return Trim(CatalogItem.Nazev)
                                    Else
                                        Return Trim(TecDocItem.ArticleName)
                                    End If
                                Else
                                    Return Trim(TecDocItem.ArticleName)
                                End If
                            Else
                                Return Trim(TecDocItem.ArticleName)
                            End If
                        Else
                            If iCatalogItem.Nazev.Length > 0 Then
                                Return Trim(CatalogItem.Nazev)
                            Else
                                Return ""
                            End If
                        End If
                    Case WebCatalogItemSourceType.ACI
                        If iCatalogItem.Valid Then
                            Return CatalogItem.Nazev
                        Else
                            Return TecDocItem.ArticleName
                        End If
                    Case WebCatalogItemSourceType.Karosarsky
                        If iCatalogItem.Valid Then
                            Return CatalogItem.Nazev
                        Else
                            Return TecDocItem.ArticleName
                        End If
                    Case WebCatalogItemSourceType.SystemCross
                        If CatalogItem.Valid Then
                            Return Trim(CatalogItem.Nazev)
                        Else
                            Return Trim(iCrossItem.Nazev)
                        End If
                    Case WebCatalogItemSourceType.System
                        Return Trim(CatalogItem.Nazev)
                    Case WebCatalogItemSourceType.Alrerex
                        If iCatalogItem.Valid Then
                            Return CatalogItem.Nazev
                        Else
                            Return TecDocItem.ArticleName
                        End If
                    Case Else
                        Return CatalogItem.Nazev
                End Select
            End Get
        End Property
        Public Property TailGorupsCount() As Integer
            Get
                Return iTailGorupsCount
            End Get
            Set(ByVal value As Integer)
                iTailGorupsCount = value
            End Set
        End Property

        Public Property ViewTypeItem() As Enums.ItemViewTypes
            Get
                Return iViewTypeItem
            End Get
            Set(ByVal value As Enums.ItemViewTypes)
                iViewTypeItem = value
            End Set
        End Property

        Public Property ViewTypePrice() As Enums.PriceViewTypes
            Get
                Return iViewTypePrice
            End Get
            Set(ByVal value As Enums.PriceViewTypes)
                iViewTypePrice = value
            End Set
        End Property

        ''' <summary>
        ''' Declared without a type, so it holds an Object; GetIsReplacement converts it to Boolean
        ''' on return.
        ''' </summary>
        Private IsReplacement = False
        Public Function GetIsReplacement() As Boolean
            Return IsReplacement
        End Function
        Public Sub SetIsReplacement(value As Boolean)
            IsReplacement = value
        End Sub
        Private lowLoad As Boolean = False
        Public Function getLowLoad() As Boolean
            Return lowLoad
        End Function
        Public Sub setLowLoad(value As Boolean)
            lowLoad = value
        End Sub
    End Class

    <Serializable()>
    Public Class ElectroCrossItem
        ''' <summary>
        ''' Both values are assigned by the constructor and remain settable afterwards.
        ''' </summary>
        Public Property OE() As String = String.Empty
        Public Property BrandID() As Integer = -1
        Sub New(ByVal oe As String, ByVal brandID As Integer)
            Me.OE = oe : Me.BrandID = brandID
        End Sub
    End Class

    <Serializable()> Public Class CrossItem
        ''' <summary>
        ''' These defaults remain and Valid stays False unless the five-argument constructor runs;
        ''' no member changes the fields later.
        ''' </summary>
        Private iIDOem As Integer = -1
        Private iKodOem As String = ""
        Private iZnacka As String = ""
        Private iNazev As String = ""
        Private iNazev2 As String = ""
        Private iValid As Boolean = False
        Public Sub New(ByVal IDOem As Integer _
                       , ByVal KodOem As String _
                       , ByVal Nazev As String _
                       , ByVal Nazev2 As String _
                       , ByVal Znacka As String)
            iIDOem = IDOem
            iKodOem = KodOem
            iNazev = Nazev
            iNazev2 = Nazev2
            iZnacka = Znacka
            ' Any values passed, even empty strings or -1, make the item valid. Valid therefore
            ' records that the item was built with data, not that the data was checked.
            iValid = True
        End Sub
        Public Sub New()

        End Sub
        Public ReadOnly Property Valid() As Boolean
            Get
                Return iValid
            End Get
        End Property
        Public ReadOnly Property IDOem() As Integer
            Get
                Return iIDOem
            End Get
        End Property
        Public ReadOnly Property KodOem() As String
            Get
                Return iKodOem
            End Get
        End Property
        Public ReadOnly Property Znacka() As String
            Get
                Return iZnacka
            End Get
        End Property
        Public ReadOnly Property Nazev() As String
            Get
                Return iNazev
            End Get
        End Property
        Public ReadOnly Property Nazev2() As String
            Get
                Return iNazev2
            End Get
        End Property

    End Class

End Namespace
