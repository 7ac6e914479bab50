' Defines the WCF data contracts that service operations send back to clients: dashboard figures,
' bonus-system data, mobile rights, contact types, price levels, partner-card access rights and
' order types. Most payload classes are paired with a response envelope that carries the payload
' in Value and the call outcome in Status of type wsResponse, so an operation builds the payload,
' then the envelope, and returns it. Every class only stores what its constructor receives, with
' no calculation, validation or copying, so all figures and lists must be prepared by the caller.
' Nested dashboard blocks also carry their own string Status, separate from the envelope's Status.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace ClassesWS

#Region "Enums"

#End Region

#Region "Classes"

    ''' <summary>
    ''' Dashboard payload that holds each block in three scopes, named All, Branch and Salesman, for
    ''' the month, year-trend and week-trend figures. Unlike wsDashboard, its branch list is a bare
    ''' List(Of wsBranch) with no status string of its own. No member is checked for Nothing, so any
    ''' block the caller leaves out is serialized as a null element.
    ''' </summary>
    <DataContract()>
    Public Class wsDashboard2
        ''' <summary>
        ''' The only text member in this class; all amounts in the nested blocks and in wsBranch are
        ''' bare Doubles, so this is the single place the currency is named.
        ''' </summary>
        <DataMember()>
        Public Property CurrencyName As String
        <DataMember()>
        Public Property Month_All As wsDashboardMonth
        <DataMember()>
        Public Property Month_Branch As wsDashboardMonth
        <DataMember()>
        Public Property Month_Salesman As wsDashboardMonth

        <DataMember()>
        Public Property YearTrend_All As wsDashboardYearTrend
        <DataMember()>
        Public Property YearTrend_Branch As wsDashboardYearTrend
        <DataMember()>
        Public Property YearTrend_Salesman As wsDashboardYearTrend

        <DataMember()>
        Public Property WeekTrend_All As wsDashboardWeekTrend
        <DataMember()>
        Public Property WeekTrend_Branch As wsDashboardWeekTrend
        <DataMember()>
        Public Property WeekTrend_Salesman As wsDashboardWeekTrend

        <DataMember()>
        Public Property Branches As List(Of wsBranch)

        ''' <summary>
        ''' Arguments are stored by reference. The blocks and the branch list are not copied, so
        ''' changes the caller makes to them after construction but before serialization show up in
        ''' the response. Having no parameterless constructor does not stop deserialization, because
        ''' the DataContractSerializer creates instances without running any constructor.
        ''' </summary>
        Public Sub New(ByVal currency_name As String,
                       ByVal month_all As wsDashboardMonth,
                       ByVal month_branch As wsDashboardMonth,
                       ByVal month_salesman As wsDashboardMonth,
                       ByVal year_trend_all As wsDashboardYearTrend,
                       ByVal year_trend_branch As wsDashboardYearTrend,
                       ByVal year_trend_salesman As wsDashboardYearTrend,
                       ByVal week_trend_all As wsDashboardWeekTrend,
                       ByVal week_trend_branch As wsDashboardWeekTrend,
                       ByVal week_trend_salesman As wsDashboardWeekTrend,
                       ByVal branches As List(Of wsBranch))
            Me.CurrencyName = currency_name
            Me.Month_All = month_all
            Me.Month_Branch = month_branch
            Me.Month_Salesman = month_salesman
            Me.YearTrend_All = year_trend_all
            Me.YearTrend_Branch = year_trend_branch
            Me.YearTrend_Salesman = year_trend_salesman
            Me.WeekTrend_All = week_trend_all
            Me.WeekTrend_Branch = week_trend_branch
            Me.WeekTrend_Salesman = week_trend_salesman
            Me.Branches = branches
        End Sub

    End Class

    ''' <summary>
    ''' Envelope for wsDashboard2. Nothing here ties Value to Status, so Value can be Nothing
    ''' whatever Status holds, and clients must check it before reading the blocks.
    ''' </summary>
    <DataContract()>
    Public Class wsDashboard2Response
        <DataMember()>
        Public Value As wsDashboard2
        <DataMember()>
        Public Status As wsResponse
        Public Sub New(ByVal v As wsDashboard2, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Holds exactly the same two members as wsDashboard2Response. A data contract takes its name
    ''' from the class by default, so the two are distinct types on the wire, and a client bound to
    ''' one cannot read the other.
    ''' </summary>
    <DataContract()>
    Public Class wsDashboardResponse2
        <DataMember()>
        Public Value As wsDashboard2
        <DataMember()>
        Public Status As wsResponse
        Public Sub New(ByVal v As wsDashboard2, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Envelope for sending only the branch data. It wraps wsDashboardBranches, so the branch list
    ''' keeps its own string Status next to the envelope's wsResponse.
    ''' </summary>
    <DataContract()>
    Public Class wsDashboard2RefreshBranchResponse
        <DataMember()>
        Public Value As wsDashboardBranches
        <DataMember()>
        Public Status As wsResponse
        Public Sub New(ByVal v As wsDashboardBranches, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' The -1, empty-string and 0 initializers are always overwritten by the only constructor.
    ''' Deserialization skips both initializers and constructor, so a member missing from incoming
    ''' data reads as 0 or Nothing, not -1 or an empty string.
    ''' </summary>
    <DataContract()>
    Public Class wsBranch
        <DataMember()>
        Public Property BranchID As Integer = -1
        <DataMember()>
        Public Property BranchName As String = ""
        <DataMember()>
        Public Property BranchTurnover As Double = 0

        Public Sub New(ByVal branch_id As Integer,
                       ByVal branch_name As String,
                       ByVal branch_turnover As Double)
            Me.BranchID = branch_id
            Me.BranchName = branch_name
            Me.BranchTurnover = branch_turnover
        End Sub

    End Class

    ''' <summary>
    ''' Six series, actual and plan for each of turnover, profit and services. Nothing checks that
    ''' the lists exist or share a length, so code that pairs, for example, YearTurnover(3) with
    ''' YearTurnoverPlan(3) must guard against a shorter list or a Nothing list.
    ''' </summary>
    <DataContract()>
    Public Class wsDashboardYearTrend
        ''' <summary>
        ''' Status text for this block alone, independent of the envelope's wsResponse.
        ''' </summary>
        <DataMember()>
        Public Property Status As String = ""

        <DataMember()>
        Public Property YearTurnover As List(Of Double)
        <DataMember()>
        Public Property YearProfit As List(Of Double)
        <DataMember()>
        Public Property YearServices As List(Of Double)

        <DataMember()>
        Public Property YearTurnoverPlan As List(Of Double)
        <DataMember()>
        Public Property YearProfitPlan As List(Of Double)
        <DataMember()>
        Public Property YearServicesPlan As List(Of Double)

        ''' <summary>
        ''' Parameter order is status, the three actual series, then the three plan series in the
        ''' same turnover, profit, services order. All six lists share one type, so a positional
        ''' swap compiles without warning.
        ''' </summary>
        Public Sub New(ByVal status As String,
                       ByVal year_turnover As List(Of Double),
                       ByVal year_profit As List(Of Double),
                       ByVal year_services As List(Of Double),
                       ByVal year_turnover_plan As List(Of Double),
                       ByVal year_profit_plan As List(Of Double),
                       ByVal year_services_plan As List(Of Double))
            Me.Status = status
            Me.YearTurnover = year_turnover
            Me.YearProfit = year_profit
            Me.YearServices = year_services
            Me.YearTurnoverPlan = year_turnover_plan
            Me.YearProfitPlan = year_profit_plan
            Me.YearServicesPlan = year_services_plan
        End Sub

    End Class

    ''' <summary>
    ''' Holds last-week and this-week series, each with a plan counterpart, but only for turnover
    ''' and profit. Unlike the year and month blocks it has no services figures.
    ''' </summary>
    <DataContract()>
    Public Class wsDashboardWeekTrend
        <DataMember()>
        Public Property Status As String = ""

        <DataMember()>
        Public Property LastWeekTurnover As List(Of Double)
        <DataMember()>
        Public Property LastWeekProfit As List(Of Double)

        <DataMember()>
        Public Property ThisWeekTurnover As List(Of Double)
        <DataMember()>
        Public Property ThisWeekProfit As List(Of Double)


        <DataMember()>
        Public Property LastWeekTurnoverPlan As List(Of Double)
        <DataMember()>
        Public Property LastWeekProfitPlan As List(Of Double)

        <DataMember()>
        Public Property ThisWeekTurnoverPlan As List(Of Double)
        <DataMember()>
        Public Property ThisWeekProfitPlan As List(Of Double)

        ''' <summary>
        ''' Order is last-week actuals, this-week actuals, then the same two pairs for plans. All
        ''' eight lists have the same type, so a mix-up between last and this week is not caught at
        ''' compile time.
        ''' </summary>
        Public Sub New(ByVal status As String,
                       ByVal lastweek_turnover As List(Of Double),
                       ByVal lastweek_profit As List(Of Double),
                       ByVal thisweek_turnover As List(Of Double),
                       ByVal thisweek_profit As List(Of Double),
                       ByVal lastweek_turnover_plan As List(Of Double),
                       ByVal lastweek_profit_plan As List(Of Double),
                       ByVal thisweek_turnover_plan As List(Of Double),
                       ByVal thisweek_profit_plan As List(Of Double))
            Me.Status = status
            Me.LastWeekTurnover = lastweek_turnover
            Me.LastWeekProfit = lastweek_profit
            Me.ThisWeekTurnover = thisweek_turnover
            Me.ThisWeekProfit = thisweek_profit
            Me.LastWeekTurnoverPlan = lastweek_turnover_plan
            Me.LastWeekProfitPlan = lastweek_profit_plan
            Me.ThisWeekTurnoverPlan = thisweek_turnover_plan
            Me.ThisWeekProfitPlan = thisweek_profit_plan
        End Sub

    End Class

    ''' <summary>
    ''' Single-value counterpart of the year trend, with one Double each for actual and plan
    ''' turnover, profit and services. A plan of 0 cannot be told apart from an unset plan. A client
    ''' dividing actual by plan gets Infinity rather than an error for Doubles, for example 1500 /
    ''' 0.
    ''' </summary>
    <DataContract()>
    Public Class wsDashboardMonth


        <DataMember()>
        Public Property Status As String = ""

        <DataMember()>
        Public Property MonthlyTurnover As Double = 0
        <DataMember()>
        Public Property MonthlyProfit As Double = 0
        <DataMember()>
        Public Property MonthlyServices As Double = 0

        <DataMember()>
        Public Property MonthlyTurnoverPlan As Double = 0
        <DataMember()>
        Public Property MonthlyProfitPlan As Double = 0
        <DataMember()>
        Public Property MonthlyServicesPlan As Double = 0

        ''' <summary>
        ''' Same order as the year trend: status, three actuals, then three plans.
        ''' </summary>
        Public Sub New(ByVal status As String,
                       ByVal monthly_turnover As Double,
                       ByVal monthly_profit As Double,
                       ByVal monthly_services As Double,
                       ByVal monthly_turnover_plan As Double,
                       ByVal monthly_profit_plan As Double,
                       ByVal monthly_services_plan As Double)
            Me.Status = status
            Me.MonthlyTurnover = monthly_turnover
            Me.MonthlyProfit = monthly_profit
            Me.MonthlyServices = monthly_services
            Me.MonthlyTurnoverPlan = monthly_turnover_plan
            Me.MonthlyProfitPlan = monthly_profit_plan
            Me.MonthlyServicesPlan = monthly_services_plan
        End Sub

    End Class

    ''' <summary>
    ''' Pairs the branch list with a status string. It serves as the Branches member of wsDashboard
    ''' and as the Value of wsDashboard2RefreshBranchResponse.
    ''' </summary>
    <DataContract()>
    Public Class wsDashboardBranches
        <DataMember()>
        Public Property Status As String = ""

        <DataMember()>
        Public Property Branches As List(Of wsBranch)
        Public Sub New(ByVal status As String, ByVal branches As List(Of wsBranch))
            Me.Status = status
            Me.Branches = branches
        End Sub
    End Class

    ''' <summary>
    ''' Single-scope dashboard with one block of each kind, instead of the All, Branch and Salesman
    ''' triples in wsDashboard2.
    ''' </summary>
    <DataContract()>
    Public Class wsDashboard
        <DataMember()>
        Public Property CurrencyName As String
        <DataMember()>
        Public Property Month As wsDashboardMonth
        <DataMember()>
        Public Property YearTrend As wsDashboardYearTrend
        <DataMember()>
        Public Property WeekTrend As wsDashboardWeekTrend
        ''' <summary>
        ''' Typed wsDashboardBranches, not List(Of wsBranch) as in wsDashboard2, so clients of the
        ''' two dashboards read the branch list at different depths.
        ''' </summary>
        <DataMember()>
        Public Property Branches As wsDashboardBranches

        Public Sub New(ByVal currency_name As String,
                       ByVal month As wsDashboardMonth,
                       ByVal year_trend As wsDashboardYearTrend,
                       ByVal week_trend As wsDashboardWeekTrend,
                       ByVal branches As wsDashboardBranches)
            Me.CurrencyName = currency_name
            Me.Month = month
            Me.YearTrend = year_trend
            Me.WeekTrend = week_trend
            Me.Branches = branches
        End Sub

    End Class

    ''' <summary>
    ''' Envelope for the single-scope wsDashboard.
    ''' </summary>
    <DataContract()>
    Public Class wsDashboardResponse
        <DataMember()>
        Public Value As wsDashboard
        <DataMember()>
        Public Status As wsResponse
        Public Sub New(ByVal v As wsDashboard, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Uses public fields rather than properties. DataMember treats both alike, and each member's
    ''' name is its element name on the wire, so renaming any field changes the contract for
    ''' existing clients. The DataContractSerializer writes members in alphabetical order unless an
    ''' Order is given, so rearranging declarations does not change the element order.
    ''' </summary>
    <DataContract()>
    Public Class wsBonusSystemProfile
        <DataMember()>
        Public ID As Integer = -1
        <DataMember()>
        Public Name As String = ""

        ''' <summary>
        ''' The two dates are stored as passed. Nothing checks that ValidFrom comes before ValidTo.
        ''' A date never assigned reads as Date.MinValue after deserialization.
        ''' </summary>
        <DataMember()>
        Public ValidFrom As Date
        <DataMember()>
        Public ValidTo As Date

        <DataMember()>
        Public ValuePerPoint As Double = 0
        <DataMember()>
        Public ValuePerPointReturn As Double = 0
        ''' <summary>
        ''' The flag and MinimumProfitValue are kept as separate members, so the value is carried
        ''' even when the flag is False. Readers decide from the flag whether the value applies.
        ''' </summary>
        <DataMember()>
        Public MinimumProfit As Boolean = False
        <DataMember()>
        Public MinimumProfitValue As Double = 0
        <DataMember()>
        Public SelectedBrands As Boolean = False

        Public Sub New(ByVal id As Integer,
                       ByVal name As String,
                       ByVal validfrom As Date,
                       ByVal validto As Date,
                       ByVal value_perpoint As Double,
                       ByVal value_perpoint_return As Double,
                       ByVal minimumprofit As Boolean,
                       ByVal minimumprofit_value As Double,
                       ByVal selected_brands As Boolean)
            Me.ID = id
            Me.Name = name
            Me.ValidFrom = validfrom
            Me.ValidTo = validto
            Me.ValuePerPoint = value_perpoint
            Me.ValuePerPointReturn = value_perpoint_return
            Me.MinimumProfit = minimumprofit
            Me.MinimumProfitValue = CType(minimumprofit, Integer)
            Me.MinimumProfitValue = minimumprofit_value
            Me.SelectedBrands = selected_brands
        End Sub

    End Class

    ''' <summary>
    ''' Value may hold any number of profiles, including none. The list is passed by reference, not
    ''' copied.
    ''' </summary>
    <DataContract()>
    Public Class wsBonusSystemProfilesResponse
        <DataMember()>
        Public Value As List(Of wsBonusSystemProfile)
        <DataMember()>
        Public Status As wsResponse
        Public Sub New(ByVal v As List(Of wsBonusSystemProfile), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Stores the three totals exactly as passed. The class neither derives AvailablePoints from
    ''' the other two nor checks any relation between them. The values are Doubles, so fractional
    ''' points pass through unchanged.
    ''' </summary>
    <DataContract()>
    Public Class wsBonusPointsStatus
        <DataMember()>
        Public AvailablePoints As Double = 0
        <DataMember()>
        Public AllPoints As Double = 0
        <DataMember()>
        Public UsedPoints As Double = 0

        Public Sub New(ByVal available_points As Double, ByVal all_points As Double, ByVal used_points As Double)
            Me.AvailablePoints = available_points
            Me.AllPoints = all_points
            Me.UsedPoints = used_points
        End Sub

    End Class

    ''' <summary>
    ''' ValidTo is text rather than a Date, so its format is whatever the producer writes and
    ''' clients have to parse it themselves. NoEndDate is an independent flag, and nothing here
    ''' clears or ignores ValidTo when the flag is True.
    ''' </summary>
    <DataContract()>
    Public Class wsBonusPoint
        <DataMember()>
        Public ID As Integer = -1
        <DataMember()>
        Public Count As Double = 0
        <DataMember()>
        Public Description As String = ""
        <DataMember()>
        Public ValidTo As String = ""
        <DataMember()>
        Public NoEndDate As Boolean = False

        Public Sub New(ByVal id As Integer, ByVal count As Double, ByVal desc As String, ByVal valid_to As String, ByVal no_end_date As Boolean)
            Me.ID = id
            Me.Count = count
            Me.Description = desc
            Me.ValidTo = valid_to
            Me.NoEndDate = no_end_date
        End Sub

    End Class

    ''' <summary>
    ''' Aggregates the point totals, the type number, the active profile and the individual point
    ''' entries. Any of the object members may be Nothing, because the constructor passes its
    ''' arguments through unchecked.
    ''' </summary>
    <DataContract()>
    Public Class wsBonusSystem
        <DataMember()>
        Public BonusPointsStatus As wsBonusPointsStatus
        ''' <summary>
        ''' A bare Integer with no enum or check attached, so any number is accepted and sent. The
        ''' -1 initializer is always replaced by the constructor argument.
        ''' </summary>
        <DataMember()>
        Public BonusSystemType As Integer = -1
        <DataMember()>
        Public BonusSystemProfile As wsBonusSystemProfile
        <DataMember()>
        Public BonusPointsList As List(Of wsBonusPoint)


        Public Sub New(ByVal bonus_points_status As wsBonusPointsStatus, ByVal bonus_system_type As Integer, ByVal bonus_system_profile As wsBonusSystemProfile, ByVal bonus_points_list As List(Of wsBonusPoint))
            Me.BonusPointsStatus = bonus_points_status
            Me.BonusSystemType = bonus_system_type
            Me.BonusSystemProfile = bonus_system_profile
            Me.BonusPointsList = bonus_points_list
        End Sub

    End Class

    <DataContract()>
    Public Class wsBonusSystemResponse
        <DataMember()>
        Public Value As wsBonusSystem
        <DataMember()>
        Public Status As wsResponse
        Public Sub New(ByVal v As wsBonusSystem, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Links an ID to a RightID. The constructor's parameter named right is stored in RightID.
    ''' </summary>
    <DataContract()>
    Public Class wsMobileRight
        <DataMember()>
        Public ID As Integer
        <DataMember()>
        Public RightID As Integer

        Public Sub New(ByVal id As Integer, ByVal right As Integer)
            Me.ID = id
            Me.RightID = right
        End Sub

    End Class

    ''' <summary>
    ''' Attributes written on the same line as the field apply exactly as in the other classes.
    ''' </summary>
    <DataContract()>
    Public Class wsMobileRightsResponse
        <DataMember> Public Value As List(Of wsMobileRight)
        <DataMember> Public Status As wsResponse
        Public Sub New(ByVal v As List(Of wsMobileRight), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' One contact kind, with its display name and numeric ID.
    ''' </summary>
    <DataContract()>
    Public Class wsContactType
        <DataMember()>
        Public Contact_Name As String
        <DataMember()>
        Public Contact_ID As Integer

        Public Sub New(ByVal contact_name As String, ByVal contact_id As Integer)
            Me.Contact_Name = contact_name
            Me.Contact_ID = contact_id
        End Sub

    End Class

    <DataContract()> 'Typy kontaktov
    Public Class wsContactTypes
        ''' <summary>
        ''' Four common kinds get dedicated members and every other kind goes into Other. The
        ''' constructor stores Nothing for any slot the caller leaves empty, and clients must allow
        ''' for that.
        ''' </summary>
        <DataMember()>
        Public Phone As wsContactType
        <DataMember()>
        Public Fax As wsContactType
        <DataMember()>
        Public Mobil As wsContactType
        <DataMember()>
        Public Email As wsContactType
        <DataMember()>
        Public Other As List(Of wsContactType)

        Public Sub New(ByVal phone As wsContactType, ByVal fax As wsContactType, ByVal mobil As wsContactType, ByVal email As wsContactType, ByVal other As List(Of wsContactType))
            Me.Phone = phone
            Me.Fax = fax
            Me.Mobil = mobil
            Me.Email = email
            Me.Other = other
        End Sub
    End Class

    <DataContract()>
    Public Class wsContactTypesResponse
        <DataMember()> Public Value As wsContactTypes
        <DataMember()> Public Status As wsResponse
        Public Sub New(ByVal v As wsContactTypes, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Despite the plural name, one instance is a single level. Lists of it travel in
    ''' wsPriceLevelsResponse.
    ''' </summary>
    <DataContract()>
    Public Class wsPriceLevels
        <DataMember()>
        Public ID As Integer
        <DataMember()>
        Public Name As String

        Public Sub New(ByVal id As Integer, ByVal name As String)
            Me.ID = id
            Me.Name = name
        End Sub
    End Class

    <DataContract()>
    Public Class wsPriceLevelsResponse
        <DataMember()>
        Public Value As List(Of wsPriceLevels)
        <DataMember()>
        Public Status As wsResponse
        Public Sub New(ByVal v As List(Of wsPriceLevels), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Right is a yes-or-no grant for the access item identified by ID and Name. It stays False
    ''' only if the constructor is given False.
    ''' </summary>
    <DataContract()>
    Public Class wsPartnerCardAccessRight
        <DataMember()>
        Public ID As Integer
        <DataMember()>
        Public Name As String = ""
        <DataMember()>
        Public Right As Boolean = False

        Public Sub New(ByVal id As Integer, ByVal name As String, ByVal right As Boolean)
            Me.ID = id
            Me.Name = name
            Me.Right = right
        End Sub
    End Class

    <DataContract()>
    Public Class wsPartnerCardAccessRightsResponse
        <DataMember()>
        Public Value As List(Of wsPartnerCardAccessRight)
        <DataMember()>
        Public Status As wsResponse
        Public Sub New(ByVal v As List(Of wsPartnerCardAccessRight), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Returns enum values directly. The DataContractSerializer writes enum values by member name,
    ''' so renaming a member of Enums.DruhObjednavky changes what clients receive.
    ''' </summary>
    <DataContract()>
    Public Class wsResponseOrderTypes
        <DataMember()>
        Public Value As List(Of Enums.DruhObjednavky)
        <DataMember()>
        Public Status As wsResponse
        Public Sub New(ByVal v As List(Of Enums.DruhObjednavky), ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

    ''' <summary>
    ''' Envelope for order creation. Its Value is typed as wsOrderRequest rather than as a separate
    ''' result type, so clients read the created order through the request's members.
    ''' </summary>
    <DataContract()>
    Public Class wsResponseOrderCreate
        <DataMember()>
        Public Value As wsOrderRequest
        <DataMember()>
        Public Status As wsResponse
        Public Sub New(ByVal v As wsOrderRequest, ByVal s As wsResponse)
            Me.Value = v
            Me.Status = s
        End Sub
    End Class

#End Region

End Namespace
