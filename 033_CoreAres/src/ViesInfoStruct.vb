''' <summary>
''' What VIESInfo.ProcessData reads about one VAT number.
''' </summary>
Public Structure ViesInfoStruct
    Public isValid As Boolean
    Public VATNum As String
    Public Country As String
    Public CountryID As Integer
    Public Name As String
    Public Ulice As String
    Public Mesto As String
    Public PSC As String
    Public overeniPlatceStatus As Boolean
    Public NespolehlivyPlatce As Boolean
    Public BankUcty As List(Of String)
End Structure
