' Region, currency, country and exchange-rate records as structures, so assigning one copies all
' its fields, including the RegionInfo inside CountryInfo.
Namespace RALMETECCurrency
    Public Enum Regions
        _NA = -1
        Tuzemsko = 1
        EU = 2
        Other = 3
    End Enum
    Public Structure CurrencyInfo
        Public ID As Integer
        Public Zkratka As String
        Public Nazev As String
        Public Format As String
        Public Symbol As String
    End Structure
    Public Structure CountryInfo
        Public IDCountry As Integer
        Public CountryName As String
        ''' <summary>Oblast statu: tuzemsko (CZ), jinak ostatni.</summary>
        Public Region As RegionInfo
    End Structure

    ''' <summary>
    ''' A new RegionInfo has IDRegion 0, which is no Regions member. Not set has to be given as _NA
    ''' (-1) explicitly.
    ''' </summary>
    Public Structure RegionInfo
        Public IDRegion As Regions
        Public RegionName As String
    End Structure

    ''' <summary>
    ''' Valid starts as False and both numbers start at 0 until filled.
    ''' </summary>
    Public Structure ExchnageRateSimple
        Public Koeficient As Double
        Public Kurz As Double
        Public Valid As Boolean
    End Structure

End Namespace
