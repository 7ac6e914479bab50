' Resolves a currency's exchange rate for a given use, date and customer from SQL Server tables,
' returning a base rate, a buy rate, a sell rate and a validity flag. The public GetExchnageRate2
' overloads fill in the configured period or the current moment and then call one private lookup.
' That lookup first checks whether the use is mapped to an alternative rate list and, if it is,
' hands the whole job to GetExchnageRateAlternative. Both lookups return at once for the main
' currency and for partners with a permanent rate. Otherwise they build period-dependent SQL,
' scale the base rate by the per-currency coefficients from GetKoefNakup and GetKoefProdej, and
' step back up to five earlier days when no usable rate is found. GetExchnageRateCNB reads one
' day's raw rate without coefficients or retries, and the GetWOY helpers do week-of-year
' arithmetic with weeks that start on Monday and a first week of at least four days.
Imports Core.[Shared].Setting
Imports Core.[Shared].Currency

Namespace WorldRegions


''' <summary>
''' Every member is Shared and keeps no state between calls. Each lookup opens its commands on the
''' common Database.Connection and passes them to Database.Close when it is done, so the caller must
''' have that connection ready.
''' </summary>
Public Class ExchangeRates

    ''' <summary>
    ''' Chooses which end of a period the date-searching lookups take: the earliest stored rate date
    ''' in the period that contains the date, or the latest stored rate date in the period before
    ''' it. The value is read from SettingForMenaKurz.DynamicRateType on each call.
    ''' </summary>
    Public Enum ExchangeRatePeriodSelection
        FirstDayCurrentPeriod = 1
        ''' <summary>
        ''' For example, with a month period and a March date this picks the latest rate date in
        ''' February. With a quarter period and a February date it picks the latest rate date in
        ''' months 10 to 12 of the previous year.
        ''' </summary>
        LastDayPreviousPeriod = 2
    End Enum

    ''' <summary>
    ''' Tells the lookup which Using_* column of the GLOBAL_KurzyMen_Nastaveni row with ID 0 to
    ''' read. That column holds the ID of an alternative rate list, or nothing, in which case the
    ''' standard rate tables are used. Only the ten values from BuyInvoice to OtherDocuments have
    ''' their own column. The names further down are aliases that share a value with one of them,
    ''' and therefore share its column.
    ''' </summary>
    Public Enum UsingTypes As Integer
        ''' <summary>
        ''' _base and every alias set to it match no Case in GetExchnageRate, so they read the
        ''' Using_Other column. _base is also the default Type of the all-optional GetExchnageRate2
        ''' overload.
        ''' </summary>
        _base = -1
        BuyInvoice = 1
        BuyPriceCalculation = 2
        ''' <summary>
        ''' The values are spaced out (1, 2, 10, 11, 100, 120, 500, ...) only to serve as distinct
        ''' keys. Nothing in this file does arithmetic on them.
        ''' </summary>
        SellInvoice = 10
        SellInvoiceVAT = 11
        SellPriceCalculation = 100
        ConcurencyPriceCalculation = 120
        Payment = 500
        Agreement = 600
        InternalDocument = 700
        OtherDocuments = 800
        ' The use that parts name DateAndRange: the base rate by date and the configured period.
        DateAndRange = _base
        ' Names the parts use for the same uses.
        COMMON = _base
        ''' <summary>
        ''' An alias takes the numeric value of its target, so a caller passing Pokladna is treated
        ''' exactly like Payment (500) and reads Using_Payment.
        ''' </summary>
        Pokladna = Payment
        BasicCurrency = _base
        ''' <summary>
        ''' Uknown, BasicCurrency, Default_AutoMLOKdePrvnimZnakuJeHlavniMena and GlobalniMena are
        ''' all -1, so they end up on Using_Other just like _base.
        ''' </summary>
        Uknown = _base
        Supplier = BuyPriceCalculation
        GetPurchasePrice = BuyPriceCalculation
        ProductPrice = SellPriceCalculation
        Concurence_fromCurrency_ToForMat = ConcurencyPriceCalculation
        Default_AutoMLOKdePrvnimZnakuJeHlavniMena = _base
        GlobalniMena = _base
        ' Kurz prodeje a ucetni kurz, jak je bere zmena kurzu vydaneho dokladu (052 frmZmenaKurzu).
        Money = SellInvoice
        Accounting = SellInvoiceVAT
        ' The use that the internal documents (021) name for their rate.
        eu_Uzivatel = InternalDocument
        ' The contracts' items (048): a contract's document and its foreign-currency payments.
        UkoncenyDoklad = Agreement
        ''' <summary>
        ''' Zahraniční_platby equals Payment (500), so it reads the same Using_Payment column as
        ''' Pokladna.
        ''' </summary>
        Zahraniční_platby = Payment
        ' Obchodni kurz prodeje, jak jej bere akce sluzby kontaktniho centra (016 FrmAkceSluzba).
        ObchodnaMena = SellInvoice
        ' The supplier orders of the statistics (041).
        DODAVATELSKE_FAKTURY = BuyInvoice
        ' The rates that 023's supplier imports name: documents received from a supplier.
        Customer = BuyInvoice
        ''' <summary>
        ''' Issued, SupplyOrder, Invoices, ExchangeRateInvoice and Purchases_IssuedDocs all equal
        ''' BuyInvoice (1), so they read Using_BuyInvoice.
        ''' </summary>
        Issued = BuyInvoice
        SupplyOrder = BuyInvoice
        Invoices = BuyInvoice
        ExchangeRateInvoice = BuyInvoice
        Purchases_IssuedDocs = BuyInvoice
        ''' <summary>
        ''' Native and Riziko are -1 and fall through to Using_Other. Sales equals SellInvoice (10).
        ''' </summary>
        Native = _base
        Riziko = _base
        Sales = SellInvoice
        ' The rate of a supplier's delivery note that closes orders (053 frmUzavritObjednavky).
        dphMain = BuyInvoice
        ' Supplier orders (053): the rate of the supplier's price-list currency.
        Orders = BuyPriceCalculation
        ''' <summary>
        ''' These four aliases equal BuyPriceCalculation (2) and select Using_BuyPriceCalculation.
        ''' </summary>
        Dodavatel = BuyPriceCalculation
        SelectedPartner = BuyPriceCalculation
        MenaIS = BuyPriceCalculation
        Buy = BuyPriceCalculation
        ' Kurz podle nastaveni vztahu men (cast Ceny, 043).
        FromSettingsCurrencyRelation = BuyPriceCalculation
        ' 022's import of groups: the rate of a supplier's purchase prices for new product cards.
        MarketingProduct_Create_import = BuyPriceCalculation
            ' Nakup (prijate faktury), jak ho jmenuji EDI automat a import EDI (023).
        NakupFaktur = BuyInvoice
        Nakupni = BuyInvoice
        ' Kurz prodeje odberateli vydejky (052 frmZmenaKurzuVydejka).
        IntenalKurzHds = SellInvoice
        ' Jak je jmenuji okna prijatych dokladu (009).
        Documents = BuyInvoice
        ' Kurz dodavatele noveho prijateho dokladu (009 AddDokladWizard).
        Consumer = BuyInvoice
        ''' <summary>
        ''' Daily is -1, so it reads Using_Other. The period of a lookup comes only from the Obdobi
        ''' argument, the configured setting or the alternative list's IDTyp, never from Type.
        ''' </summary>
        Daily = _base
        usBuy = BuyInvoice
        BuyRate = BuyInvoice
        KurzNaNakup = BuyInvoice
        ' Objednavky odberatelu (053 zmena kurzu): kurz prodeje.
        Objednavky = SellInvoice
        ' Names 022 uses: orders to suppliers and purchase prices.
        Order = BuyPriceCalculation
        ''' <summary>
        ''' Orderes is defined through Order, so it also resolves to BuyPriceCalculation (2).
        ''' </summary>
        Orderes = Order
        PurchasePrice = BuyPriceCalculation
        ProNakupniCenik = BuyPriceCalculation
        ' Nakupni kurz objednavky dodavateli ze seznamu produktu kontaktniho centra (016).
        Nakup = BuyPriceCalculation
        ' Kurz polozky kosiku kontaktniho centra (016 Frm_Akce), jako kurz prodejni ceny.
        ERM_ManualOrFP = SellPriceCalculation
    End Enum

    ''' <summary>
    ''' Light result of GetExchnageRateCNB: the raw per-unit rate and its inverse, with no buy or
    ''' sell coefficients applied.
    ''' </summary>
    Public Structure ExchnageRateSimple
        ''' <summary>
        ''' Kurz_Mnozstvi divided by Kurz, the inverse of the Kurz field. A stored Kurz of 25 with
        ''' Kurz_Mnozstvi 1 gives 0.04.
        ''' </summary>
        Public Koeficient As Double
        ''' <summary>
        ''' Kurz divided by Kurz_Mnozstvi. A stored Kurz of 16.2 with Kurz_Mnozstvi 100 gives 0.162.
        ''' </summary>
        Public Kurz As Double
        ''' <summary>
        ''' False when GLOBAL_KurzyMen has no row for that currency and day, and both numbers are
        ''' then 1.
        ''' </summary>
        Public Valid As Boolean
    End Structure


    ''' <summary>
    ''' Result of the GetExchnageRate2 lookups: the base rate and the same rate scaled by the
    ''' currency's sale and purchase coefficients. All three rates start at 1 and are reset to 1 on
    ''' every failure path, so a caller that ignores Valid still gets a neutral multiplier rather
    ''' than zero.
    ''' </summary>
    Public Class ExchnageRate
        ''' <summary>
        ''' Base rate times Koef_Prodej from GLOBAL_KurzyMen_Koeficienty. A base of 25.5 with a
        ''' coefficient of 1.02 gives 26.01. For permanent partner rates and the main currency it
        ''' equals the base rate.
        ''' </summary>
        Public Property exRateSell As Double = 1
        ''' <summary>
        ''' Kurz divided by Kurz_Mnozstvi of the selected row, or the partner's permanent rate, or 1
        ''' for the main currency and after any failure.
        ''' </summary>
        Public Property exRate As Double = 1
        ''' <summary>
        ''' Base rate times Koef_Nakup. A missing or zero coefficient counts as 1, so the buy rate
        ''' then equals the base rate.
        ''' </summary>
        Public Property exRateBuy As Double = 1

        ''' <summary>
        ''' Copied from SettingForMenaKurz.RateDivide when a lookup starts. Only the main-currency
        ''' result builds it as False. The constructor is the only place that sets it.
        ''' </summary>
        Private iDivide As Boolean = False
        Public ReadOnly Property Divide As Boolean
            Get
                Return iDivide
            End Get
        End Property

        ''' <summary>
        ''' Set True after a rate row is read and all three rates are non-zero, and by the
        ''' main-currency and permanent-rate shortcuts. While it is False, the lookups retry earlier
        ''' days.
        ''' </summary>
        Public Property Valid As Boolean = False

        ''' <summary>
        ''' True only when the rate came from the partner's permanent exchange rate rather than from
        ''' a rate table.
        ''' </summary>
        Private iCustomerPermanent As Boolean = False
        Public ReadOnly Property CustomerPermanent As Boolean
            Get
                Return iCustomerPermanent
            End Get
        End Property

        ''' <summary>
        ''' The property initializers run before this body, so all three rates are 1 here and Valid
        ''' always comes out True. Because of that, every lookup path that finds no rate sets Valid
        ''' to False explicitly.
        ''' </summary>
        Public Sub New(ByVal Divide As Boolean, ByVal Permanent As Boolean)
            iDivide = Divide
            iCustomerPermanent = Permanent

            If exRate = 0 Or exRateBuy = 0 Or exRateSell = 0 Then
                Valid = False
            Else
                Valid = True
            End If

        End Sub
        ''' <summary>
        ''' Leaves the rates at 1 and Divide and CustomerPermanent at False, and marks the object
        ''' invalid from the start.
        ''' </summary>
        Public Sub New()
            Valid = False
        End Sub
    End Class

    ''' <summary>
    ''' Rate for an explicit date, using the period stored in SettingForMenaKurz.ObdobiKurzu. A
    ''' customer ID of 0 or less skips the permanent-rate check.
    ''' </summary>
    Public Shared Function GetExchnageRate2(ByVal Type As UsingTypes, ByVal IDCurrency As Integer, ByVal Datum As Date, ByVal IDCustomer As Integer) As ExchnageRate
        Return GetExchnageRate(Type, IDCurrency, SettingForMenaKurz.ObdobiKurzu, Datum, IDCustomer)
    End Function
    ''' <summary>
    ''' All-optional form that uses the current moment and the configured period. Called with no
    ''' arguments, Type is _base (the Using_Other column), IDCurrency is -1 and no customer is
    ''' checked.
    ''' </summary>
    Public Shared Function GetExchnageRate2(Optional ByVal Type As UsingTypes = UsingTypes._base, Optional ByVal IDCurrency As Integer = -1, Optional ByVal IDCustomer As Integer = -1) As ExchnageRate
        Return GetExchnageRate(Type, IDCurrency, SettingForMenaKurz.ObdobiKurzu, Now, IDCustomer)
    End Function
    ''' <summary>
    ''' Uses the current moment with a period chosen by the caller. The period is ignored when the
    ''' use is mapped to an alternative list, because that list's own IDTyp then decides the period.
    ''' </summary>
    Public Shared Function GetExchnageRate2(ByVal Type As UsingTypes, ByVal IDCurrency As Integer, ByVal Obdobi As InterfaceDefinition.Periody.Enums.Perioda, ByVal IDCustomer As Integer) As ExchnageRate
        Return GetExchnageRate(Type, IDCurrency, Obdobi, Now, IDCustomer)
    End Function

    ''' <summary>
    ''' Starts the retry counter at 1. The six-argument overload increments it each time it steps
    ''' back one day.
    ''' </summary>
    Private Shared Function GetExchnageRate(ByVal Type As UsingTypes, ByVal IDCurrency As Integer, ByVal Obdobi As InterfaceDefinition.Periody.Enums.Perioda, ByVal Datum As Date, ByVal IDCustomer As Integer) As ExchnageRate
        Return GetExchnageRate(Type, IDCurrency, Obdobi, Datum, IDCustomer, 1)
    End Function

#Region "Dynamika"

    ''' <summary>
    ''' Core lookup. The alternative-list check comes first, so when the use is mapped,
    ''' GetExchnageRateAlternative handles everything, including the main currency and
    ''' permanent-rate partners. Otherwise the method builds one of two SQL shapes per period. With
    ''' DynamicRate off, it runs a single query on GLOBAL_KurzyMen_Platne using period keys. With
    ''' DynamicRate on, it first finds the earliest or latest rate date in the chosen period of
    ''' GLOBAL_KurzyMen, then reads the rate on that date. A failure retries with the previous day.
    ''' </summary>
    Private Shared Function GetExchnageRate(ByVal Type As UsingTypes, ByVal IDCurrency As Integer, ByVal Obdobi As InterfaceDefinition.Periody.Enums.Perioda, ByVal DatumKurzu As Date, ByVal IDCustomer As Integer, ByVal AttemptDays As Integer) As ExchnageRate
        Dim dbCommand = New SqlClient.SqlCommand
        Dim dbReader As SqlClient.SqlDataReader = Nothing
        dbCommand.Connection = Database.Connection
        ' The With block below binds to this first instance for the whole method. Branches that
        ' build and return a fresh ExchnageRate therefore set its members through the variable
        ' name, not through the dot.
        Dim ExRate = New ExchnageRate(SettingForMenaKurz.RateDivide, False)

        With ExRate
            Try
                ' The outer query returns an ID only if the list configured for this use still
                ' exists in GLOBAL_KurzyMen_Alternativy. A null setting, or one that points to a
                ' removed list, yields no row.
                dbCommand.CommandText = "	SELECT ID FROM GLOBAL_KurzyMen_Alternativy WHERE ID = ( "

                dbCommand.CommandText &= "SELECT	"

                ' Maps Type to its Using_* column. Every value without a Case, including all the
                ' -1 aliases, reads Using_Other.
                Select Case Type
                    Case UsingTypes.BuyInvoice
                        dbCommand.CommandText &= " Using_BuyInvoice "
                    Case UsingTypes.BuyPriceCalculation
                        dbCommand.CommandText &= " Using_BuyPriceCalculation "
                    Case UsingTypes.SellInvoice
                        dbCommand.CommandText &= " Using_SellInvoice "
                    Case UsingTypes.SellInvoiceVAT
                        dbCommand.CommandText &= " Using_SellInvoiceVAT "
                    Case UsingTypes.SellPriceCalculation
                        dbCommand.CommandText &= " Using_SellPriceCalculation "
                    Case UsingTypes.ConcurencyPriceCalculation
                        dbCommand.CommandText &= " Using_ConcurencyPriceCalculation "
                    Case UsingTypes.Payment
                        dbCommand.CommandText &= " Using_Payment "
                    Case UsingTypes.Agreement
                        dbCommand.CommandText &= " Using_Agreement "
                    Case UsingTypes.InternalDocument
                        dbCommand.CommandText &= " Using_InternalDocument "
                    Case UsingTypes.OtherDocuments
                        dbCommand.CommandText &= " Using_OtherDocuments "
                    Case Else
                        dbCommand.CommandText &= " Using_Other "
                End Select
                ' All usage settings are kept in the single row with ID 0.
                dbCommand.CommandText &= "FROM			GLOBAL_KurzyMen_Nastaveni with (nolock) WHERE ID=0 ) "

                ' No row gives Nothing, which the & "" turns into an empty string and Val turns
                ' into 0, so the standard tables are used.
                Dim Alternative_ID As Integer = Val(dbCommand.ExecuteScalar & "")
                If Alternative_ID > 0 Then
                    ' The retry counter is passed through, so a call that is already stepping back
                    ' days keeps counting inside the alternative lookup.
                    Return GetExchnageRateAlternative(Alternative_ID, IDCurrency, DatumKurzu, IDCustomer, AttemptDays)
                End If

                ' The main currency always converts at 1 with Divide False, without touching the
                ' rate tables or the coefficients.
                If IDCurrency = Currency.MainCurrency.ID Then
                    ExRate = New ExchnageRate(False, False)
                    ExRate.exRate = 1
                    ExRate.exRateBuy = 1
                    ExRate.exRateSell = 1
                    ExRate.Valid = True
                    Return ExRate
                End If

                ' Both settings are read once per call. DynamicRate chooses between the period
                ' table GLOBAL_KurzyMen_Platne and the two-step date search in GLOBAL_KurzyMen.
                Dim DynamicRate As Boolean = SettingForMenaKurz.DynamicRate
                Dim RateSelection As ExchangeRatePeriodSelection = SettingForMenaKurz.DynamicRateType

                ' An IDCustomer of 0 or -1 skips this block. A partner flagged with a permanent
                ' rate gets that single value as base, buy and sell rate, whatever the date,
                ' period or coefficients.
                If IDCustomer > 0 Then
                    If Partneri.Partner.PermanentExchangeRate(IDCustomer) Then
                        ' CustomerPermanent is True here, while Divide still follows RateDivide.
                        ExRate = New ExchnageRate(SettingForMenaKurz.RateDivide, True)
                        Dim rate As Double = Partneri.Partner.PermanentExchangeRateValue(IDCustomer)
                        ' A stored permanent rate of 0 becomes 1 and still counts as valid, so it
                        ' does not trigger the day-by-day retry.
                        If rate = 0 Then rate = 1
                        ExRate.exRate = rate
                        ExRate.exRateBuy = rate
                        ExRate.exRateSell = rate
                        ExRate.Valid = True
                        Return ExRate
                    End If
                End If

                ' Datum may be moved back in the previous-period cases below. DatumKurzu stays as
                ' requested, so a retry steps back one day from the requested date, not from the
                ' shifted one.
                Dim Datum = DatumKurzu

                Select Case Obdobi
                    Case InterfaceDefinition.Periody.Enums.Perioda.Den
                        ' Period table lookup: one row per day, matched on ID_TypObdobi, D, M, R
                        ' and ID_Mena.
                        If DynamicRate = False Then
                            dbCommand.CommandText = "SELECT     *   " & _
                                                    "FROM          GLOBAL_KurzyMen_Platne " & _
                                                    "WHERE       ID_TypObdobi=" & CStr(InterfaceDefinition.Periody.Enums.Perioda.Den) & " AND " & _
                                                    "                    D=" & CStr(Datum.Day) & " AND " & _
                                                    "                    M=" & CStr(Datum.Month) & " AND " & _
                                                    "                    R=" & CStr(Datum.Year) & " AND " & _
                                                    "                    ID_Mena=" & CStr(IDCurrency)
                        Else
                            ' Daily date search: the first stored rate on the date itself, or, for
                            ' LastDayPreviousPeriod, the last stored rate on the day before.
                            Select Case RateSelection
                                Case ExchangeRatePeriodSelection.FirstDayCurrentPeriod
                                    dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                            "Day(Datum)=" & Datum.Day & " AND " & _
                                                            "month(Datum)=" & Datum.Month & " AND " & _
                                                            "Year(Datum)=" & Datum.Year & " AND " & _
                                                            "ID_Mena=" & CStr(IDCurrency)
                                Case ExchangeRatePeriodSelection.LastDayPreviousPeriod
                                    Datum = Datum.AddDays(-1)
                                    dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                   "Day(Datum)=" & Datum.Day & " AND " & _
                                                   "month(Datum)=" & Datum.Month & " AND " & _
                                                   "Year(Datum)=" & Datum.Year & " AND " & _
                                                   "ID_Mena=" & CStr(IDCurrency)

                            End Select

                            ' MIN or MAX over no rows still returns one NULL, so DBNull here means
                            ' the searched range holds no rate. The rates keep their default 1,
                            ' and the jump skips the reader so that the retry below runs.
                            Dim DateOfRate As Object = dbCommand.ExecuteScalar()
                            If IsDBNull(DateOfRate) Then
                                ExRate.Valid = False
                                GoTo No_Rate
                            Else
                                ' DateOfRate is late-bound, and only its day, month and year are
                                ' used. If several rows exist on that day, the reader takes the
                                ' first one it returns.
                                dbCommand.CommandText = "SELECT Kurz, Kurz_Mnozstvi  FROM GLOBAL_KurzyMen where " & _
                                                    "Day(Datum)=" & DateOfRate.Day & " AND " & _
                                                    "month(Datum)=" & DateOfRate.Month & " AND " & _
                                                    "Year(Datum)=" & DateOfRate.Year & " AND " & _
                                                    "ID_Mena=" & CStr(IDCurrency)
                            End If
                        End If

                    ' Month period: matched on the M and R keys, or the earliest rate date of the
                    ' month, or the latest rate date of the previous month.
                    Case InterfaceDefinition.Periody.Enums.Perioda.Mesic
                        If DynamicRate = False Then
                            dbCommand.CommandText = "SELECT     *   " & _
                                                    "FROM         GLOBAL_KurzyMen_Platne " & _
                                                    "WHERE       ID_TypObdobi=" & CStr(InterfaceDefinition.Periody.Enums.Perioda.Mesic) & " AND " & _
                                                    "                    M=" & CStr(Datum.Month) & " AND " & _
                                                    "                    R=" & CStr(Datum.Year) & " AND " & _
                                                    "                    ID_Mena=" & CStr(IDCurrency)
                        Else

                            Select Case RateSelection
                                Case ExchangeRatePeriodSelection.FirstDayCurrentPeriod
                                    dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                            " month(Datum)=" & Datum.Month & " AND " & _
                                                            "Year(Datum)=" & Datum.Year & " AND " & _
                                                            "ID_Mena=" & CStr(IDCurrency)
                                Case ExchangeRatePeriodSelection.LastDayPreviousPeriod
                                    ' AddMonths keeps the year correct: a January date becomes
                                    ' December of the year before, and the Year filter then uses
                                    ' that year.
                                    Datum = Datum.AddMonths(-1)
                                    dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                            " month(Datum)=" & Datum.Month & " AND " & _
                                                            "Year(Datum)=" & Datum.Year & " AND " & _
                                                            "ID_Mena=" & CStr(IDCurrency)
                            End Select

                            Dim DateOfRate As Object = dbCommand.ExecuteScalar
                            If IsDBNull(DateOfRate) Then
                                ExRate.Valid = False
                                GoTo No_Rate
                            Else
                                dbCommand.CommandText = "SELECT Kurz, Kurz_Mnozstvi  FROM GLOBAL_KurzyMen where " & _
                                                        "Day(Datum)=" & DateOfRate.Day & " AND " & _
                                                        "month(Datum)=" & DateOfRate.Month & " AND " & _
                                                        "Year(Datum)=" & DateOfRate.Year & " AND " & _
                                                        "ID_Mena=" & CStr(IDCurrency)
                            End If

                        End If

                    ' Quarter period: the Q key is computed from the month by
                    ' Periody.UI.MesicToCtvrtleti.
                    Case InterfaceDefinition.Periody.Enums.Perioda.Ctvrtleti
                        If DynamicRate = False Then
                            dbCommand.CommandText = "SELECT     *   " & _
                                                    "FROM         GLOBAL_KurzyMen_Platne " & _
                                                    "WHERE       ID_TypObdobi=" & CStr(InterfaceDefinition.Periody.Enums.Perioda.Ctvrtleti) & " AND " & _
                                                    "                    Q=" & CStr(Periody.UI.MesicToCtvrtleti(Datum.Month)) & " AND " & _
                                                    "                    R=" & CStr(Datum.Year) & " AND " & _
                                                    "                    ID_Mena=" & CStr(IDCurrency)
                        Else

                            Select Case RateSelection
                                Case ExchangeRatePeriodSelection.FirstDayCurrentPeriod
                                    ' The month picks which three-month band to search. A May
                                    ' date, for example, searches months 4 to 6 of the same year
                                    ' for the earliest rate date.
                                    Select Case Datum.Month
                                        Case 1, 2, 3

                                            dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                                               "month(Datum)>=1 AND " & _
                                                                               "month(Datum)<=3 AND " & _
                                                                               "Year(Datum)=" & Datum.Year & " AND " & _
                                                                               "ID_Mena=" & CStr(IDCurrency)
                                        Case 4, 5, 6
                                            dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                                                "month(Datum)>=4 AND " & _
                                                                               "month(Datum)<=6 AND " & _
                                                                               "Year(Datum)=" & Datum.Year & " AND " & _
                                                                               "ID_Mena=" & CStr(IDCurrency)
                                        Case 7, 8, 9
                                            dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                                               "month(Datum)>=7 AND " & _
                                                                               "month(Datum)<=9 AND " & _
                                                                               "Year(Datum)=" & Datum.Year & " AND " & _
                                                                               "ID_Mena=" & CStr(IDCurrency)
                                        Case 10, 11, 12
                                            dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                                               "month(Datum)>=10 AND " & _
                                                                               "month(Datum)<=12 AND " & _
                                                                               "Year(Datum)=" & Datum.Year & " AND " & _
                                                                               "ID_Mena=" & CStr(IDCurrency)
                                    End Select
                                Case ExchangeRatePeriodSelection.LastDayPreviousPeriod
                                    ' Going back three months lands in the previous quarter,
                                    ' across the year when needed. A February date becomes
                                    ' November of the prior year, so the MAX is taken over months
                                    ' 10 to 12 of that year.
                                    Datum = Datum.AddMonths(-3)
                                    Select Case Datum.Month
                                        Case 1, 2, 3
                                            dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                                               "month(Datum)>=1 AND " & _
                                                                               "month(Datum)<=3 AND " & _
                                                                               "Year(Datum)=" & Datum.Year & " AND " & _
                                                                               "ID_Mena=" & CStr(IDCurrency)
                                        Case 4, 5, 6
                                            dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                                                "month(Datum)>=4 AND " & _
                                                                               "month(Datum)<=6 AND " & _
                                                                               "Year(Datum)=" & Datum.Year & " AND " & _
                                                                               "ID_Mena=" & CStr(IDCurrency)
                                        Case 7, 8, 9
                                            dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                                               "month(Datum)>=7 AND " & _
                                                                               "month(Datum)<=9 AND " & _
                                                                               "Year(Datum)=" & Datum.Year & " AND " & _
                                                                               "ID_Mena=" & CStr(IDCurrency)
                                        Case 10, 11, 12
                                            dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                                               "month(Datum)>=10 AND " & _
                                                                               "month(Datum)<=12 AND " & _
                                                                               "Year(Datum)=" & Datum.Year & " AND " & _
                                                                               "ID_Mena=" & CStr(IDCurrency)
                                    End Select
                            End Select
                            Dim DateOfRate As Object = dbCommand.ExecuteScalar
                            If IsDBNull(DateOfRate) Then
                                ExRate.Valid = False
                                GoTo No_Rate
                            Else
                                dbCommand.CommandText = "SELECT Kurz, Kurz_Mnozstvi  FROM GLOBAL_KurzyMen where " & _
                                                        "Day(Datum)=" & DateOfRate.Day & " AND " & _
                                                        "month(Datum)=" & DateOfRate.Month & " AND " & _
                                                        "Year(Datum)=" & DateOfRate.Year & " AND " & _
                                                        "ID_Mena=" & CStr(IDCurrency)
                            End If
                        End If

                    ' Year period: matched on R alone, or the earliest date in the year, or the
                    ' latest date in the previous year.
                    Case InterfaceDefinition.Periody.Enums.Perioda.Rok
                        If DynamicRate = False Then
                            dbCommand.CommandText = "SELECT     *   " & _
                                                    "FROM         GLOBAL_KurzyMen_Platne " & _
                                                    "WHERE       ID_TypObdobi=" & CStr(InterfaceDefinition.Periody.Enums.Perioda.Rok) & " AND " & _
                                                    "                    R=" & CStr(Datum.Year) & " AND " & _
                                                    "                    ID_Mena=" & CStr(IDCurrency)
                        Else

                            Select Case RateSelection
                                Case ExchangeRatePeriodSelection.FirstDayCurrentPeriod
                                    dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                                    "Year(Datum)=" & Datum.Year & " AND " & _
                                                                    "ID_Mena=" & CStr(IDCurrency)
                                Case ExchangeRatePeriodSelection.LastDayPreviousPeriod
                                    ' The latest stored date in the whole previous calendar year
                                    ' supplies the rate.
                                    Datum = Datum.AddYears(-1)
                                    dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                                    "Year(Datum)=" & Datum.Year & " AND " & _
                                                                    "ID_Mena=" & CStr(IDCurrency)
                            End Select
                            Dim DateOfRate As Object = dbCommand.ExecuteScalar
                            If IsDBNull(DateOfRate) Then
                                ExRate.Valid = False
                                GoTo No_Rate
                            Else
                                dbCommand.CommandText = "SELECT Kurz, Kurz_Mnozstvi  FROM GLOBAL_KurzyMen where " & _
                                                        "Day(Datum)=" & DateOfRate.Day & " AND " & _
                                                        "month(Datum)=" & DateOfRate.Month & " AND " & _
                                                        "Year(Datum)=" & DateOfRate.Year & " AND " & _
                                                        "ID_Mena=" & CStr(IDCurrency)
                            End If
                        End If

                    ' Week period: the period table is keyed by week number and year, and the date
                    ' search uses one specific day of the week.
                    Case InterfaceDefinition.Periody.Enums.Perioda.Tyden
                        If DynamicRate = False Then
                            ' W comes from GetWOY_WeekNumber. In January a week number above 50
                            ' belongs to the previous year, so R is decremented. A Friday 1
                            ' January numbered week 53 is therefore looked up under the prior
                            ' year.
                            dbCommand.CommandText = "SELECT    *   " & _
                                                    "FROM         GLOBAL_KurzyMen_Platne " & _
                                                    "WHERE       ID_TypObdobi=" & CStr(InterfaceDefinition.Periody.Enums.Perioda.Tyden) & " AND " & _
                                                    "                    W=" & CStr(ExchangeRates.GetWOY_WeekNumber(Datum)) & " AND " & _
                                                    "                    R=" & CStr(If(Datum.Month = 1 AndAlso ExchangeRates.GetWOY_WeekNumber(Datum) > 50, Datum.Year - 1, Datum.Year)) & " AND " & _
                                                    "                    ID_Mena=" & CStr(IDCurrency)
                        Else

                            Select Case RateSelection
                                Case ExchangeRatePeriodSelection.FirstDayCurrentPeriod
                                    ' Moves the date to the Monday of its Monday-based week. A
                                    ' Thursday, for example, goes back 3 days.
                                    Select Case Datum.DayOfWeek
                                        Case DayOfWeek.Monday
                                            Datum = Datum.AddDays(0)
                                        Case DayOfWeek.Tuesday
                                            Datum = Datum.AddDays(-1)
                                        Case DayOfWeek.Wednesday
                                            Datum = Datum.AddDays(-2)
                                        Case DayOfWeek.Thursday
                                            Datum = Datum.AddDays(-3)
                                        Case DayOfWeek.Friday
                                            Datum = Datum.AddDays(-4)
                                        Case DayOfWeek.Saturday
                                            Datum = Datum.AddDays(-5)
                                        Case DayOfWeek.Sunday
                                            Datum = Datum.AddDays(-6)
                                    End Select
                                Case ExchangeRatePeriodSelection.LastDayPreviousPeriod
                                    ' Each case lands on the Friday of the previous Monday-based
                                    ' week: Monday goes back 3 days and Saturday goes back 8.
                                    ' Sunday goes back 9, because Sunday closes the week that
                                    ' began six days earlier.
                                    Select Case Datum.DayOfWeek
                                        Case DayOfWeek.Sunday
                                            Datum = Datum.AddDays(-9)
                                        Case DayOfWeek.Monday
                                            Datum = Datum.AddDays(-3)
                                        Case DayOfWeek.Tuesday
                                            Datum = Datum.AddDays(-4)
                                        Case DayOfWeek.Wednesday
                                            Datum = Datum.AddDays(-5)
                                        Case DayOfWeek.Thursday
                                            Datum = Datum.AddDays(-6)
                                        Case DayOfWeek.Friday
                                            Datum = Datum.AddDays(-7)
                                        Case DayOfWeek.Saturday
                                            Datum = Datum.AddDays(-8)
                                    End Select
                            End Select

                            ' Unlike the other periods, the week search looks at one exact day. If
                            ' that day has no rate, the result is invalid and the retry steps the
                            ' original date back by one day.
                            dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen where " & _
                                                                  "Day(Datum)=" & Datum.Day & " AND " & _
                                                                  "month(Datum)=" & Datum.Month & " AND " & _
                                                                  "Year(Datum)=" & Datum.Year & " AND " & _
                                                                  "ID_Mena=" & CStr(IDCurrency)

                            Dim DateOfRate As Object = dbCommand.ExecuteScalar
                            If IsDBNull(DateOfRate) Then
                                ExRate.Valid = False
                                GoTo No_Rate
                            Else
                                dbCommand.CommandText = "SELECT Kurz, Kurz_Mnozstvi  FROM GLOBAL_KurzyMen where " & _
                                                        "Day(Datum)=" & DateOfRate.Day & " AND " & _
                                                        "month(Datum)=" & DateOfRate.Month & " AND " & _
                                                        "Year(Datum)=" & DateOfRate.Year & " AND " & _
                                                        "ID_Mena=" & CStr(IDCurrency)
                            End If
                        End If
                End Select


                ' Reached from the period-table query and after a DateOfRate was found. The GoTo
                ' paths skip it and leave dbReader as Nothing.
                dbReader = dbCommand.ExecuteReader()

                ' Only the first row counts. Both branches compute the same values; DynamicRate
                ' mattered only for choosing the query.
                If dbReader.Read() Then
                    If DynamicRate = False Then
                        Dim Koeficient_Nakup = GetKoefNakup(IDCurrency)
                        Dim Koeficient_Prodej = GetKoefProdej(IDCurrency)

                        ' The base rate is Kurz divided by Kurz_Mnozstvi, each trimmed and
                        ' converted by Database.cSysnum. For example, Kurz 16.2 and Kurz_Mnozstvi
                        ' 100 give a base of 0.162, and a Koef_Prodej of 1.05 makes the sell rate
                        ' 0.1701.
                        .exRateSell = (Database.cSysnum(Trim(dbReader("Kurz") & "")) / Database.cSysnum(Trim(dbReader("Kurz_Mnozstvi") & ""))) * Koeficient_Prodej
                        .exRate = Database.cSysnum(Trim(dbReader("Kurz") & "")) / Database.cSysnum(Trim(dbReader("Kurz_Mnozstvi") & ""))
                        .exRateBuy = (Database.cSysnum(Trim(dbReader("Kurz") & "")) / Database.cSysnum(Trim(dbReader("Kurz_Mnozstvi") & ""))) * Koeficient_Nakup
                    Else
                        Dim Koeficient_Nakup = GetKoefNakup(IDCurrency)
                        Dim Koeficient_Prodej = GetKoefProdej(IDCurrency)
                        .exRateSell = (Database.cSysnum(Trim(dbReader("Kurz") & "")) / Database.cSysnum(Trim(dbReader("Kurz_Mnozstvi") & ""))) * Koeficient_Prodej
                        .exRate = Database.cSysnum(Trim(dbReader("Kurz") & "")) / Database.cSysnum(Trim(dbReader("Kurz_Mnozstvi") & ""))
                        .exRateBuy = (Database.cSysnum(Trim(dbReader("Kurz") & "")) / Database.cSysnum(Trim(dbReader("Kurz_Mnozstvi") & ""))) * Koeficient_Nakup
                    End If
                    .Valid = True
                Else
                    ' No row: neutral 1s and Valid False, so the retry below takes the previous
                    ' day.
                    .exRateBuy = 1
                    .exRate = 1
                    .exRateSell = 1
                    .Valid = False
                End If

' Common exit for all paths. A zero rate, such as a Kurz stored as 0, is replaced by 1 and marks
' the result invalid, so callers never receive zero to multiply by.
No_Rate:
                If .exRateBuy = 0 Then
                    .exRateBuy = 1
                    .Valid = False
                End If
                If .exRate = 0 Then
                    .exRate = 1
                    .Valid = False
                End If
                If .exRateSell = 0 Then
                    .exRateSell = 1
                    .Valid = False
                End If

                ' AttemptDays values 1 through 5 each recurse with the requested date minus one
                ' day. At most six dates are tried, the original and five earlier ones, and the
                ' sixth failure returns the neutral invalid result.
                If ExRate.Valid = False Then
                    If AttemptDays <= 5 Then
                        ' Each retry reruns the whole method, including the alternative-list query
                        ' and the customer check.
                        Return GetExchnageRate(Type, IDCurrency, Obdobi, DatumKurzu.AddDays(-1), IDCustomer, AttemptDays + 1)
                    Else
                        Return ExRate
                    End If
                End If


                Return ExRate
            Catch ex As Exception
                ' An exception is logged through ErrorHandler.HandleErr and yields the neutral
                ' invalid result, with no retry.
                ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
                .exRateBuy = 1
                .exRate = 1
                .exRateSell = 1
                .Valid = False
                Return ExRate
            Finally
                ' Runs only after the Return value has been computed, so on a retry it runs once
                ' the recursive call has finished. dbReader may still be Nothing here.
                Database.Close(dbReader, dbCommand)
            End Try
        End With
    End Function

    ''' <summary>
    ''' Same flow as GetExchnageRate, but against one alternative list: the rows of
    ''' GLOBAL_KurzyMen_Alternativy_Polozky filtered by ID_Alternativa. It always searches by date
    ''' (there is no DynamicRate switch), and the period comes from the list's IDTyp rather than
    ''' from the caller.
    ''' </summary>
    Private Shared Function GetExchnageRateAlternative(ByVal IDAlternative As Integer, ByVal IDCurrency As Integer, ByVal DatumKurzu As Date, ByVal IDCustomer As Integer, ByVal AttemptDays As Integer) As ExchnageRate
        Dim ExRate = New ExchnageRate(SettingForMenaKurz.RateDivide, False)
        With ExRate
            Dim dbCommand As New SqlClient.SqlCommand
            Dim dbReader As SqlClient.SqlDataReader = Nothing
            dbCommand.Connection = Database.Connection

            Try
                Dim Alternative_Obdobi As InterfaceDefinition.Periody.Enums.Perioda = InterfaceDefinition.Periody.Enums.Perioda.Den
                dbCommand.CommandText = "SELECT IDTyp FROM GLOBAL_KurzyMen_Alternativy with (nolock) WHERE ID=" & CStr(IDAlternative)
                ' The list's IDTyp becomes the period. A value of -1 is treated as the day period.
                Alternative_Obdobi = CInt(Val(dbCommand.ExecuteScalar & ""))
                If CInt(Alternative_Obdobi) = -1 Then Alternative_Obdobi = InterfaceDefinition.Periody.Enums.Perioda.Den

                ' Checked only after the IDTyp query, so the main currency still costs one query
                ' on this path.
                If IDCurrency = Currency.MainCurrency.ID Then
                    ExRate = New ExchnageRate(False, False)
                    ExRate.exRate = 1
                    ExRate.exRateBuy = 1
                    ExRate.exRateSell = 1
                    ExRate.Valid = True
                    Return ExRate
                End If

                ' Only DynamicRateType is read here. The DynamicRate setting does not apply to
                ' alternative lists.
                Dim RateSelection As ExchangeRatePeriodSelection = SettingForMenaKurz.DynamicRateType

                If IDCustomer > 0 Then
                    ' A permanent partner rate overrides an alternative list in the same way it
                    ' overrides the standard tables.
                    If Partneri.Partner.PermanentExchangeRate(IDCustomer) Then
                        ExRate = New ExchnageRate(SettingForMenaKurz.RateDivide, True)
                        Dim rate As Double = Partneri.Partner.PermanentExchangeRateValue(IDCustomer)
                        If rate = 0 Then rate = 1
                        ExRate.exRate = rate
                        ExRate.exRateBuy = rate
                        ExRate.exRateSell = rate
                        ExRate.Valid = True
                        Return ExRate
                    End If
                End If


                Dim Datum = DatumKurzu

                Select Case Alternative_Obdobi
                    Case InterfaceDefinition.Periody.Enums.Perioda.Den

                        ' Date search limited to this list's items, with the same first-of-period
                        ' and last-of-previous-period rules as the standard tables.
                        Select Case RateSelection
                            Case ExchangeRatePeriodSelection.FirstDayCurrentPeriod
                                dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                          "ID_Alternativa=" & CStr(IDAlternative) & " AND  " & _
                                                          "Day(Datum)=" & Datum.Day & " AND " & _
                                                          "month(Datum)=" & Datum.Month & " AND " & _
                                                          "Year(Datum)=" & Datum.Year & " AND " & _
                                                          "ID_Mena=" & CStr(IDCurrency)
                            Case ExchangeRatePeriodSelection.LastDayPreviousPeriod
                                Datum = Datum.AddDays(-1)
                                dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                          "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                          "Day(Datum)=" & Datum.Day & " AND " & _
                                                          "month(Datum)=" & Datum.Month & " AND " & _
                                                          "Year(Datum)=" & Datum.Year & " AND " & _
                                                          "ID_Mena=" & CStr(IDCurrency)
                        End Select

                        Dim DateOfRate As Object = dbCommand.ExecuteScalar()
                        If IsDBNull(DateOfRate) Then
                            ExRate.Valid = False

                            GoTo No_Rate
                        Else
                            ' The rate query repeats the ID_Alternativa filter, so another list's
                            ' items on the same day cannot be picked.
                            dbCommand.CommandText = "SELECT Kurz, Kurz_Mnozstvi  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                    "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                    "Day(Datum)=" & DateOfRate.Day & " AND " & _
                                                    "month(Datum)=" & DateOfRate.Month & " AND " & _
                                                    "Year(Datum)=" & DateOfRate.Year & " AND " & _
                                                    "ID_Mena=" & CStr(IDCurrency)


                        End If

                    Case InterfaceDefinition.Periody.Enums.Perioda.Mesic

                        Select Case RateSelection
                            Case ExchangeRatePeriodSelection.FirstDayCurrentPeriod
                                dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                        " ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                        "month(Datum)=" & Datum.Month & " AND " & _
                                                        "Year(Datum)=" & Datum.Year & " AND " & _
                                                        "ID_Mena=" & CStr(IDCurrency)
                            Case ExchangeRatePeriodSelection.LastDayPreviousPeriod
                                ' AddMonths(-1) moves into the previous month and, for a January
                                ' date, into December of the previous year.
                                Datum = Datum.AddMonths(-1)
                                dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                        " ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                        "month(Datum)=" & Datum.Month & " AND " & _
                                                        "Year(Datum)=" & Datum.Year & " AND " & _
                                                        "ID_Mena=" & CStr(IDCurrency)
                        End Select

                        Dim DateOfRate As Object = dbCommand.ExecuteScalar
                        If IsDBNull(DateOfRate) Then
                            ExRate.Valid = False

                            GoTo No_Rate
                        Else
                            dbCommand.CommandText = "SELECT Kurz, Kurz_Mnozstvi  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                    "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                    "Day(Datum)=" & DateOfRate.Day & " AND " & _
                                                    "month(Datum)=" & DateOfRate.Month & " AND " & _
                                                    "Year(Datum)=" & DateOfRate.Year & " AND " & _
                                                    "ID_Mena=" & CStr(IDCurrency)


                        End If

                    Case InterfaceDefinition.Periody.Enums.Perioda.Ctvrtleti

                        Select Case RateSelection
                            Case ExchangeRatePeriodSelection.FirstDayCurrentPeriod
                                Select Case Datum.Month
                                    Case 1, 2, 3
                                        dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                              "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                              "month(Datum)>=1 AND " & _
                                                              "month(Datum)<=3 AND " & _
                                                              "Year(Datum)=" & Datum.Year & " AND " & _
                                                              "ID_Mena=" & CStr(IDCurrency)
                                    Case 4, 5, 6
                                        dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                             "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                              "month(Datum)>=4 AND " & _
                                                             "month(Datum)<=6 AND " & _
                                                             "Year(Datum)=" & Datum.Year & " AND " & _
                                                             "ID_Mena=" & CStr(IDCurrency)
                                    Case 7, 8, 9
                                        dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                                "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                                "month(Datum)>=7 AND " & _
                                                             "month(Datum)<=9 AND " & _
                                                             "Year(Datum)=" & Datum.Year & " AND " & _
                                                             "ID_Mena=" & CStr(IDCurrency)
                                    Case 10, 11, 12
                                        dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                               "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                               "month(Datum)>=10 AND " & _
                                                             "month(Datum)<=12 AND " & _
                                                             "Year(Datum)=" & Datum.Year & " AND " & _
                                                             "ID_Mena=" & CStr(IDCurrency)
                                End Select
                            Case ExchangeRatePeriodSelection.LastDayPreviousPeriod
                                ' As in the standard lookup, going back three months selects the
                                ' previous quarter's band, and the year follows the shifted date.
                                Datum = Datum.AddMonths(-3)
                                Select Case Datum.Month
                                    Case 1, 2, 3
                                        dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                              "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                              "month(Datum)>=1 AND " & _
                                                              "month(Datum)<=3 AND " & _
                                                              "Year(Datum)=" & Datum.Year & " AND " & _
                                                              "ID_Mena=" & CStr(IDCurrency)
                                    Case 4, 5, 6
                                        dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                             "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                              "month(Datum)>=4 AND " & _
                                                             "month(Datum)<=6 AND " & _
                                                             "Year(Datum)=" & Datum.Year & " AND " & _
                                                             "ID_Mena=" & CStr(IDCurrency)
                                    Case 7, 8, 9
                                        dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                                "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                                "month(Datum)>=7 AND " & _
                                                             "month(Datum)<=9 AND " & _
                                                             "Year(Datum)=" & Datum.Year & " AND " & _
                                                             "ID_Mena=" & CStr(IDCurrency)
                                    Case 10, 11, 12
                                        dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                              "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                               "month(Datum)>=10 AND " & _
                                                             "month(Datum)<=12 AND " & _
                                                             "Year(Datum)=" & Datum.Year & " AND " & _
                                                             "ID_Mena=" & CStr(IDCurrency)
                                End Select
                        End Select
                        Dim DateOfRate As Object = dbCommand.ExecuteScalar
                        If IsDBNull(DateOfRate) Then
                            ExRate.Valid = False
                            GoTo No_Rate
                        Else
                            dbCommand.CommandText = "SELECT Kurz, Kurz_Mnozstvi  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                    "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                    "Day(Datum)=" & DateOfRate.Day & " AND " & _
                                                    "month(Datum)=" & DateOfRate.Month & " AND " & _
                                                    "Year(Datum)=" & DateOfRate.Year & " AND " & _
                                                    "ID_Mena=" & CStr(IDCurrency)
                        End If


                    Case InterfaceDefinition.Periody.Enums.Perioda.Rok
                        Select Case RateSelection
                            Case ExchangeRatePeriodSelection.FirstDayCurrentPeriod
                                dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                        "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                        "Year(Datum)=" & Datum.Year & " AND " & _
                                                        "ID_Mena=" & CStr(IDCurrency)
                            Case ExchangeRatePeriodSelection.LastDayPreviousPeriod
                                Datum = Datum.AddYears(-1)
                                dbCommand.CommandText = "SELECT max(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                        "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                        "Year(Datum)=" & Datum.Year & " AND " & _
                                                        "ID_Mena=" & CStr(IDCurrency)
                        End Select

                        Dim DateOfRate As Object = dbCommand.ExecuteScalar
                        If IsDBNull(DateOfRate) Then
                            ExRate.Valid = False

                            GoTo No_Rate
                        Else
                            dbCommand.CommandText = "SELECT Kurz, Kurz_Mnozstvi  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                    "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                    "Day(Datum)=" & DateOfRate.Day & " AND " & _
                                                    "month(Datum)=" & DateOfRate.Month & " AND " & _
                                                    "Year(Datum)=" & DateOfRate.Year & " AND " & _
                                                    "ID_Mena=" & CStr(IDCurrency)
                        End If

                    Case InterfaceDefinition.Periody.Enums.Perioda.Tyden

                        Select Case RateSelection
                            Case ExchangeRatePeriodSelection.FirstDayCurrentPeriod
                                Select Case Datum.DayOfWeek
                                    Case DayOfWeek.Monday
                                        Datum = Datum.AddDays(0)
                                    Case DayOfWeek.Tuesday
                                        Datum = Datum.AddDays(-1)
                                    Case DayOfWeek.Wednesday
                                        Datum = Datum.AddDays(-2)
                                    Case DayOfWeek.Thursday
                                        Datum = Datum.AddDays(-3)
                                    Case DayOfWeek.Friday
                                        Datum = Datum.AddDays(-4)
                                    Case DayOfWeek.Saturday
                                        Datum = Datum.AddDays(-5)
                                    Case DayOfWeek.Sunday
                                        Datum = Datum.AddDays(-6)
                                End Select
                            Case ExchangeRatePeriodSelection.LastDayPreviousPeriod
                                ' Lands on the Friday of the previous Monday-based week, with the
                                ' same offsets as the standard lookup.
                                Select Case Datum.DayOfWeek
                                    Case DayOfWeek.Sunday
                                        Datum = Datum.AddDays(-9)
                                    Case DayOfWeek.Monday
                                        Datum = Datum.AddDays(-3)
                                    Case DayOfWeek.Tuesday
                                        Datum = Datum.AddDays(-4)
                                    Case DayOfWeek.Wednesday
                                        Datum = Datum.AddDays(-5)
                                    Case DayOfWeek.Thursday
                                        Datum = Datum.AddDays(-6)
                                    Case DayOfWeek.Friday
                                        Datum = Datum.AddDays(-7)
                                    Case DayOfWeek.Saturday
                                        Datum = Datum.AddDays(-8)
                                End Select
                        End Select

                        ' Exact-day search, on the Monday or previous Friday worked out above.
                        dbCommand.CommandText = "SELECT min(Datum) as Datum  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                             "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                             "Day(Datum)=" & Datum.Day & " AND " & _
                                                             "month(Datum)=" & Datum.Month & " AND " & _
                                                             "Year(Datum)=" & Datum.Year & " AND " & _
                                                             "ID_Mena=" & CStr(IDCurrency)

                        Dim DateOfRate As Object = dbCommand.ExecuteScalar
                        If IsDBNull(DateOfRate) Then
                            ExRate.Valid = False

                            GoTo No_Rate
                        Else
                            dbCommand.CommandText = "SELECT Kurz, Kurz_Mnozstvi  FROM GLOBAL_KurzyMen_Alternativy_Polozky where " & _
                                                    "ID_Alternativa=" & CStr(IDAlternative) & " AND " & _
                                                    "Day(Datum)=" & DateOfRate.Day & " AND " & _
                                                    "month(Datum)=" & DateOfRate.Month & " AND " & _
                                                    "Year(Datum)=" & DateOfRate.Year & " AND " & _
                                                    "ID_Mena=" & CStr(IDCurrency)

                        End If
                End Select

                dbReader = dbCommand.ExecuteReader()

                ' The coefficients are the same per-currency values used for the standard rates;
                ' an alternative list does not bring its own.
                If dbReader.Read Then

                    Dim Koeficient_Nakup = GetKoefNakup(IDCurrency)
                    Dim Koeficient_Prodej = GetKoefProdej(IDCurrency)

                    .exRateSell = (Database.cSysnum(Trim(dbReader("Kurz") & "")) / Database.cSysnum(Trim(dbReader("Kurz_Mnozstvi") & ""))) * Koeficient_Prodej
                    .exRate = Database.cSysnum(Trim(dbReader("Kurz") & "")) / Database.cSysnum(Trim(dbReader("Kurz_Mnozstvi") & ""))
                    .exRateBuy = (Database.cSysnum(Trim(dbReader("Kurz") & "")) / Database.cSysnum(Trim(dbReader("Kurz_Mnozstvi") & ""))) * Koeficient_Nakup

                    .Valid = True
                Else
                    .exRateBuy = 1
                    .exRate = 1
                    .exRateSell = 1
                    .Valid = False
                End If

' As in the standard lookup, a zero rate becomes 1 and marks the result invalid.
No_Rate:
                If .exRateBuy = 0 Then
                    .exRateBuy = 1
                    .Valid = False
                End If
                If .exRate = 0 Then
                    .exRate = 1
                    .Valid = False
                End If
                If .exRateSell = 0 Then
                    .exRateSell = 1
                    .Valid = False
                End If

                ' Retries stay inside this alternative list and step DatumKurzu back one day. The
                ' counter continues from the value received, so when this method was entered from
                ' a standard-lookup retry, fewer days remain.
                If ExRate.Valid = False Then
                    If AttemptDays <= 5 Then
                        Return GetExchnageRateAlternative(IDAlternative, IDCurrency, DatumKurzu.AddDays(-1), IDCustomer, AttemptDays + 1)
                    Else
                        Return ExRate
                    End If
                End If


                Return ExRate
            Catch ex As Exception
                ' Logs the error and returns neutral invalid rates without retrying.
                ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
                .exRateBuy = 1
                .exRate = 1
                .exRateSell = 1
                .Valid = False
                Return ExRate
            Finally
                Database.Close(dbReader, dbCommand)
            End Try
        End With
    End Function

#End Region


    ''' <summary>
    ''' Raw single-day rate from GLOBAL_KurzyMen for one currency. It uses no alternative lists, no
    ''' coefficients, no main-currency shortcut and no earlier-day retry.
    ''' </summary>
    Public Shared Function GetExchnageRateCNB(ByVal IDCurrency As Integer, ByVal Datum As Date) As ExchnageRateSimple
        Dim dbCommand = New SqlClient.SqlCommand("SELECT     *   " & _
                                                 "FROM			GLOBAL_KurzyMen " & _
                                                 "WHERE      Day(Datum)=" & CStr(Datum.Day) & " AND " & _
                                                 "            Month(Datum)=" & CStr(Datum.Month) & " AND " & _
                                                 "            Year(Datum)=" & CStr(Datum.Year) & _
                                                 "            AND ID_Mena=" & CStr(IDCurrency) _
                                                 , Database.Connection)


        Dim dbReader As SqlClient.SqlDataReader = dbCommand.ExecuteReader()

        Dim mEr As ExchnageRateSimple
        ' Only the first row returned for that day is used.
        If dbReader.Read Then
            ' Koeficient is the inverse of Kurz: a Kurz of 25 per Kurz_Mnozstvi 1 gives Kurz 25
            ' and Koeficient 0.04.
            mEr.Koeficient = Database.cSysnum(Trim(dbReader("Kurz_Mnozstvi") & "")) / Database.cSysnum(Trim(dbReader("Kurz") & ""))
            mEr.Kurz = Database.cSysnum(Trim(dbReader("Kurz") & "")) / Database.cSysnum(Trim(dbReader("Kurz_Mnozstvi") & ""))
            mEr.Valid = True
        Else
            ' No row: both fields are 1 and Valid is False.
            mEr.Koeficient = 1
            mEr.Kurz = 1
            mEr.Valid = False
        End If

        Database.Close(dbReader, dbCommand)

        Return mEr

    End Function

    ''' <summary>
    ''' Week of the year, with weeks starting on Monday and week 1 being the first week that has at
    ''' least four days in the new year. GetExchnageRate uses it as the W key of the period table.
    ''' </summary>
    Public Shared Function GetWOY_WeekNumber(ByVal time As DateTime) As Integer
        Dim cal As New System.Globalization.GregorianCalendar()
        Return cal.GetWeekOfYear(time, Globalization.CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)
    End Function
    ''' <summary>
    ''' The week number the same rule gives to 31 December of the year.
    ''' </summary>
    Public Shared Function GetWOY_LastWeek(ByVal Year As Integer) As Integer
        Dim cal As New System.Globalization.GregorianCalendar()
        Return cal.GetWeekOfYear(DateSerial(Year, 12, 31), Globalization.CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)
    End Function
    ''' <summary>
    ''' Scans forward from 2 January, because the loop starts at i = 1, and returns the first day
    ''' whose week number equals Week. Week numbers change only on Mondays, so a match found after
    ''' the first days of January is the Monday of that week. A Week that never matches, such as 0
    ''' or 54, returns 1 January.
    ''' </summary>
    Public Shared Function GetWOY_WeekToDate(ByVal Week As Integer, ByVal Year As Integer) As Date
        Dim cal As New System.Globalization.GregorianCalendar()
        Dim i As Integer = 1

        For i = 1 To 365
            If cal.GetWeekOfYear(DateSerial(Year, 1, 1).AddDays(i), Globalization.CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday) = Week Then
                Return DateSerial(Year, 1, 1).AddDays(i)
            End If
        Next
        Return DateSerial(Year, 1, 1)
    End Function

#Region "Pomocne Funkce"
    ''' <summary>
    ''' Sale coefficient of the currency from GLOBAL_KurzyMen_Koeficienty. A result of 0 is replaced
    ''' by 1, so multiplying by it can never zero the sell rate.
    ''' </summary>
    Private Shared Function GetKoefProdej(ByVal IDCurrency As Integer) As Double
        Dim strCommand = New SqlClient.SqlCommand("SELECT Koef_Prodej from GLOBAL_KurzyMen_Koeficienty where ID_Mena=" & CStr(IDCurrency), Database.Connection)

        Dim KOEF_PRODEJ As Double = Database.cSysnum(strCommand.ExecuteScalar & "")

        Database.Close(strCommand)
        If KOEF_PRODEJ = 0 Then KOEF_PRODEJ = 1
        Return KOEF_PRODEJ
    End Function
    ''' <summary>
    ''' Purchase coefficient of the currency. A result of 0 becomes 1 for the same reason, and the
    ''' buy rate then equals the base rate.
    ''' </summary>
    Private Shared Function GetKoefNakup(ByVal IDCurrency As Integer) As Double
        Dim strCommand = New SqlClient.SqlCommand("SELECT Koef_Nakup from GLOBAL_KurzyMen_Koeficienty where ID_Mena=" & CStr(IDCurrency), Database.Connection)

        Dim KOEF_NAKUP As Double = Database.cSysnum(strCommand.ExecuteScalar & "")

        Database.Close(strCommand)
        If KOEF_NAKUP = 0 Then KOEF_NAKUP = 1
        Return KOEF_NAKUP
    End Function
#End Region


    ''' <summary>Uses the current moment and no particular customer.</summary>
    Public Shared Function GetExchnageRate2(ByVal Type As UsingTypes, ByVal IDCurrency As Integer) As ExchnageRate
        ' Three arguments bind to the optional-parameter overload, so the period used is the
        ' configured SettingForMenaKurz.ObdobiKurzu.
        Return GetExchnageRate2(Type, IDCurrency, -1)
    End Function
End Class


End Namespace
