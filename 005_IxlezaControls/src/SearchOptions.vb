''' <summary>
''' This enumerator contains where to search when looking up
''' </summary>
Public Enum SearchOptions
    ''' <summary>
    ''' Search through all data where the stored value starts with the entered value
    ''' </summary>
    StartWith
    ''' <summary>
    ''' Search through all data where the stored value ends with the entered value
    ''' </summary>
    EndsWith
    ''' <summary>
    ''' Search through all data where the stored value contains the entered value
    ''' </summary>
    Contains
    ''' <summary>
    ''' Search through all data that matches the entered value exactly
    ''' </summary>
    Exact
    ''' <summary>
    ''' The owning screen matches the entered value itself; no search mode button is checked
    ''' </summary>
    Owner
    ''' <summary>
    ''' Full-text search: the stored value contains the entered value (the same as Contains)
    ''' </summary>
    Fulltext = Contains
    FulltextSearch = Contains
    ''' <summary>
    ''' Names that designers of other versions of the bar write; they search as the bar's default,
    ''' StartWith.
    ''' </summary>
    StartsFrom = StartWith
    None = StartWith
    InHeader = StartWith
    DateRange = StartWith
    OptionsToolsFilter = StartWith
    ACTUAL = StartWith
    ' Names the parts' designers store for their default search mode (StartWith, the first).
    [Default] = StartWith
    [Nothing] = StartWith
    Empty = StartWith
    Normal = StartWith
    Classic = StartWith
    BeginWith = StartWith
    Text = StartWith
    Simple = StartWith
    Search = StartWith
    SearchAll = StartWith
    SearchAtBegin = StartWith
    SearchName = StartWith
    Code = StartWith
    CisloDokladu = StartWith
    Bez_ohraniceni = StartWith
    [Or] = StartWith
    NumericStringRegExp = StartWith
    EntryByWord = Contains
    Contained = Contains
    scoClearBeforeSearch = StartWith
    [Equals] = Exact
    All = Contains
    SearchInAllFields = Contains
    TOSTART = StartWith
    Standard = StartWith
    StartText = StartWith
    NotSet = StartWith
    NoOption = StartWith
    Note = StartWith
    Internal = StartWith
    CodeAndDes = StartWith
    ' Full-like search of 039's asset list: the stored value contains the entered value.
    Fulllike = Contains
    ' Tisk faktury (052): hledani jen v tomto vypisu, jako StartWith.
    OnlyThisStatement = StartWith
    BeginsWith = StartWith
    AnyWord = Contains
    ' 008's import designers: search by name, as the bar's default.
    Name = StartWith
    ' Hledani v celem textu (cast Ceny, 043).
    Everywhere = Contains
    ' 022's import of groups: the stored value contains the entered value anywhere.
    Anywhere = Contains
    ' Rucni fakturace vydejek (052): hledani v celem textu.
    Conatining = Contains
    ' 008's other warehouses' stock: search by parameters, as the bar's default.
    Parametry = StartWith
    ' Uvodni stranka 020 (frmWelcome): hledani v popisu, kdekoli v textu.
    Description = Contains
    ' Editor vydejky (052): vychozi hledani, StartWith.
    NazevProjektu = StartWith
    ' 008's warehouse wizard (WHSWizard): the stored value equals the entered value.
    StringEquals = Exact
    ' Kontaktni centrum (016, frmContactCenter_Retail): obecne hledani, kdekoli v textu.
    adGeneral = Contains
    ' Autorizace uvolneni (020 dpReleaseAuthorizeForm): rozsah datumu, hleda jako DateRange.
    Date_From_To = StartWith
    StartsWith = StartWith
    ' Editor objednavky odberatele (053): bez hledani, jako StartWith.
    Off = StartWith
    ' Pohledavka mimo system (052): hledani podle ID dokladu, presne.
    ID = Exact
    ''' <summary>Karta skupiny (022): bez hledani, jako StartWith.</summary>
    NoSearch = StartWith
    ''' <summary>IOS (008 frmIOS): hledani behem psani, jako StartWith.</summary>
    Live = StartWith
    ''' <summary>Porovnavac produktu (022 frmAdvancedComparator): hledani od zacatku, jako StartWith.</summary>
    Begin = StartWith
End Enum
