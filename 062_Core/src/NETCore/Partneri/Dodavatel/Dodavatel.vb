' Exposes a supplier's settings as shared properties indexed by the partner ID, holding no state
' of its own. Most getters read a column through a Partner helper chosen by type (Priznak for
' flags, Cislo for integers, Desetinne for decimals), and most setters write the value back with
' Partner.Nastavit. The EDI type uses Partner's separate HodnotaNastaveni/ZapsatNastaveni store
' instead. The nested BarCodes class strips characters that a supplier adds around its codes. The
' module at the end forwards the two code-resolution flags to the class.
Namespace NETCore.Partneri.Dodavatel
''' <summary>
''' Nastaveni dodavatele (sloupce SYSTEM_Kontakty): on-line sluzba, rozliseni kodu podle prefixu a
''' znacky, navyseni nakupnich cen a EDI.
''' </summary>
Public Class Dodavatel

    ''' <summary>
    ''' Raw column value, also used by the EDI login members of this partial class, which append ""
    ''' and trim the result so that a null column reads as an empty string.
    ''' </summary>
    Private Shared Function Hodnota(ByVal ID As Integer, ByVal Sloupec As String) As Object
        Return Partner.Hodnota(ID, Sloupec)
    End Function

    ''' <summary>
    ''' Each read and write goes to the partner record on every access; nothing is cached in this
    ''' class, so two reads of the same ID can differ if another write happens in between.
    ''' </summary>
    Public Shared Property OnlineWS(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "OnlineWS")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "OnlineWS", Value)
        End Set
    End Property

    ''' <summary>
    ''' The stored integer is cast to Suppliers without checking, so a number that is not an enum
    ''' member is still returned; OnlineWSController.GetItems then answers it with NotSupported
    ''' through its Case Else branch.
    ''' </summary>
    Public Shared Property OnlineWSType(ByVal ID As Integer) As OnLine.Suppliers
        Get
            Return CType(Partner.Cislo(ID, "OnlineWSType"), OnLine.Suppliers)
        End Get
        Set(ByVal Value As OnLine.Suppliers)
            Partner.Nastavit(ID, "OnlineWSType", CInt(Value))
        End Set
    End Property

    Public Shared Property OnlineWSUpdateOFFLine(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "OnlineWSUpdateOFFLine")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "OnlineWSUpdateOFFLine", Value)
        End Set
    End Property

    ''' <summary>
    ''' Also reachable without the class name through the DodavatelRozliseni module below, which
    ''' returns this getter's value.
    ''' </summary>
    Public Shared Property UsePrefixResolution(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "UsePrefixResolution")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "UsePrefixResolution", Value)
        End Set
    End Property

    Public Shared Property UseBrandResolution(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "UseBrandResolution")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "UseBrandResolution", Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored and returned as a Double percentage; no range is checked on either the read or the
    ''' write side.
    ''' </summary>
    Public Shared Property NavyseniNakupniCenyProcenta(ByVal ID As Integer) As Double
        Get
            Return Partner.Desetinne(ID, "NavyseniNakupniCenyProcenta")
        End Get
        Set(ByVal Value As Double)
            Partner.Nastavit(ID, "NavyseniNakupniCenyProcenta", Value)
        End Set
    End Property

    Public Shared Property EDIAvailability(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "EDIAvailability")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "EDIAvailability", Value)
        End Set
    End Property

    Public Shared Property EDIAutomatedOrderEnabled(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "EDIAutomatedOrderEnabled")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "EDIAutomatedOrderEnabled", Value)
        End Set
    End Property

    Public Shared Property EDIDontUseMinicross(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "EDIDontUseMinicross")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "EDIDontUseMinicross", Value)
        End Set
    End Property

    Public Shared Property EDIPercentCharge(ByVal ID As Integer) As Double
        Get
            Return Partner.Desetinne(ID, "EDIPercentCharge")
        End Get
        Set(ByVal Value As Double)
            Partner.Nastavit(ID, "EDIPercentCharge", Value)
        End Set
    End Property

    Public Shared Property EDISendCustomInfo(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "EDISendCustomInfo")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "EDISendCustomInfo", Value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the column properties, this lives in Partner's separate settings store. When that
    ''' store returns Nothing, the If operator substitutes -1, so a supplier with no EDI type reads
    ''' as -1. GetDodavatelEdiType returns exactly this value.
    ''' </summary>
    Public Shared Property EDISupplierWSType(ByVal ID As Integer) As Integer
        Get
            Return CInt(If(Partner.HodnotaNastaveni(ID, "EDIWSType"), -1))
        End Get
        Set(ByVal Value As Integer)
            Partner.ZapsatNastaveni(ID, "EDIWSType", Value)
        End Set
    End Property

    ''' <summary>
    ''' Decides the path taken by EDIGetLoginData. When True, login rows come from
    ''' SYSTEM_Kontakty_EDISettings for each stredisko. When False, the shared WEB2_Login, WEB2_Pass
    ''' and WEB2_URL columns are used.
    ''' </summary>
    Public Shared Property EDIUseStrediskoLogin(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "EDIUseStrediskoLogin")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "EDIUseStrediskoLogin", Value)
        End Set
    End Property

    Public Shared Property EDIUseSupplierInternalCode(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "EDIUseSupplierInternalCode")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "EDIUseSupplierInternalCode", Value)
        End Set
    End Property

    ''' <summary>Vychozi zpusob importu dokladu EDI od dodavatele.</summary>
    Public Enum ImportType
        ''' <summary>
        ''' A stored 0, which is also what an unset numeric column gives if Cislo returns 0, maps to
        ''' Undefined. EDIDefaultImportType casts any other stored number without checking it
        ''' against these three members.
        ''' </summary>
        Undefined = 0
        Prijemka = 1
        Objednavka = 2
    End Enum

    ''' <summary>
    ''' Boolean flag read and written through the same Priznak/Nastavit pair as the other flags.
    ''' </summary>
    Public Shared Property StandardDeliveryTakeBO(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "StandardDeliveryTakeBO")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "StandardDeliveryTakeBO", Value)
        End Set
    End Property

    Public Shared Property ReturnDays(ByVal ID As Integer) As Integer
        Get
            Return Partner.Cislo(ID, "ReturnDays")
        End Get
        Set(ByVal Value As Integer)
            Partner.Nastavit(ID, "ReturnDays", Value)
        End Set
    End Property

    Public Shared Property MergeWarehouseTo(ByVal ID As Integer) As Integer
        Get
            Return Partner.Cislo(ID, "MergeWarehouseTo")
        End Get
        Set(ByVal Value As Integer)
            Partner.Nastavit(ID, "MergeWarehouseTo", Value)
        End Set
    End Property

    Public Shared Property HideWhsOnEshop(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "HideWhsOnEshop")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "HideWhsOnEshop", Value)
        End Set
    End Property

    ''' <summary>
    ''' Hours and days are kept in two independent columns, and nothing here combines them or keeps
    ''' them consistent.
    ''' </summary>
    Public Shared Property DeliveryTermHours(ByVal ID As Integer) As Integer
        Get
            Return Partner.Cislo(ID, "DeliveryTermHours")
        End Get
        Set(ByVal Value As Integer)
            Partner.Nastavit(ID, "DeliveryTermHours", Value)
        End Set
    End Property

    Public Shared Property DeliveryTermDays(ByVal ID As Integer) As Integer
        Get
            Return Partner.Cislo(ID, "DeliveryTermDays")
        End Get
        Set(ByVal Value As Integer)
            Partner.Nastavit(ID, "DeliveryTermDays", Value)
        End Set
    End Property

    ''' <summary>
    ''' The same unchecked enum cast as OnlineWSType: a stored 7 comes back as ImportType 7, not as
    ''' Undefined.
    ''' </summary>
    Public Shared Property EDIDefaultImportType(ByVal ID As Integer) As ImportType
        Get
            Return CType(Partner.Cislo(ID, "EDIDefaultImportType"), ImportType)
        End Get
        Set(ByVal Value As ImportType)
            Partner.Nastavit(ID, "EDIDefaultImportType", CInt(Value))
        End Set
    End Property

    Public Shared Property BonusovySystem_IndividualniHodnota(ByVal ID As Integer) As Boolean
        Get
            Return Partner.Priznak(ID, "BonusovySystem_IndividualniHodnota")
        End Get
        Set(ByVal Value As Boolean)
            Partner.Nastavit(ID, "BonusovySystem_IndividualniHodnota", Value)
        End Set
    End Property

    Public Shared Property BonusovySystem_BodovaHodnotaFaktura(ByVal ID As Integer) As Double
        Get
            Return Partner.Desetinne(ID, "BonusovySystem_BodovaHodnotaFaktura")
        End Get
        Set(ByVal Value As Double)
            Partner.Nastavit(ID, "BonusovySystem_BodovaHodnotaFaktura", Value)
        End Set
    End Property

    Public Shared Property BonusovySystem_BodovaHodnotaDobropis(ByVal ID As Integer) As Double
        Get
            Return Partner.Desetinne(ID, "BonusovySystem_BodovaHodnotaDobropis")
        End Get
        Set(ByVal Value As Double)
            Partner.Nastavit(ID, "BonusovySystem_BodovaHodnotaDobropis", Value)
        End Set
    End Property
    ''' <summary>Carove kody dodavatele: kolik znaku se na zacatku a na konci kodu nepouziva.</summary>
    Public Class BarCodes
        ''' <summary>
        ''' Number of characters dropped from the start of a code by UpravitKod; a negative value
        ''' disables the trimming there.
        ''' </summary>
        Public Shared Property NeplatneZnaky_Pocatek(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "BarCode_NeplatneZnaky_Pocatek")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "BarCode_NeplatneZnaky_Pocatek", Value)
            End Set
        End Property

        ''' <summary>
        ''' Number of characters dropped from the end of a code by UpravitKod; a negative value
        ''' disables it as well.
        ''' </summary>
        Public Shared Property NeplatneZnaky_Konec(ByVal ID As Integer) As Integer
            Get
                Return Partner.Cislo(ID, "BarCode_NeplatneZnaky_Konec")
            End Get
            Set(ByVal Value As Integer)
                Partner.Nastavit(ID, "BarCode_NeplatneZnaky_Konec", Value)
            End Set
        End Property

        ''' <summary>Kod bez neplatnych znaku, ktere dodavatel ID pridava na zacatek a na konec.</summary>
        Public Shared Function UpravitKod(ByVal Kod As String, ByVal ID As Integer) As String
            ' Appending "" turns a Nothing code into "" before Trim, so Kod.Length below is always
            ' safe to read.
            Kod = Trim(Kod & "")
            Dim Pocatek As Integer = NeplatneZnaky_Pocatek(ID), Konec As Integer = NeplatneZnaky_Konec(ID)
            ' Trims only when both counts are non-negative and they leave at least one character.
            ' Example: "X12345Y" with 1 and 1 gives 2 < 7, so Substring(1, 5) returns "12345".
            ' "AB" with 1 and 1 gives 2 < 2, which fails, so the code is returned unchanged rather
            ' than emptied.
            If Pocatek >= 0 AndAlso Konec >= 0 AndAlso Pocatek + Konec < Kod.Length Then Kod = Kod.Substring(Pocatek, Kod.Length - Pocatek - Konec)
            Return Kod
        End Function
    End Class

    ''' <summary>Poradi poli souboru polozek dodavatele pro import polozek (SYSTEM_Kontakty.ImportFields).</summary>
    Public Shared Property ImportFields(ByVal ID As Integer) As String
        Get
            ' Read through Hodnota with "" appended, so an unset column gives "" instead of
            ' Nothing. Callers parsing the field order should expect an empty string when nothing
            ' is configured.
            Return Hodnota(ID, "ImportFields") & ""
        End Get
        Set(ByVal Value As String)
            Partner.Nastavit(ID, "ImportFields", Value)
        End Set
    End Property

End Class

''' <summary>Rozliseni kodu dodavatele, jak ho casti volaji primo z NETCore.Partneri.Dodavatel.</summary>
Public Module DodavatelRozliseni
    ''' <summary>
    ''' Returns Dodavatel.UsePrefixResolution unchanged; the setter is not exposed here.
    ''' </summary>
    Public Function UsePrefixResolution(ByVal ID As Integer) As Boolean
        Return Dodavatel.UsePrefixResolution(ID)
    End Function

    ''' <summary>
    ''' Returns Dodavatel.UseBrandResolution unchanged; the setter is not exposed here.
    ''' </summary>
    Public Function UseBrandResolution(ByVal ID As Integer) As Boolean
        Return Dodavatel.UseBrandResolution(ID)
    End Function
End Module
End Namespace
