Namespace NETCore.WorldRegions
''' <summary>
''' Meny (a_Ciselnik): Core.Shared.WorldRegions.Currency (038); Currency bez ID je hlavni obchodni
''' mena.
''' </summary>
Public Class Currency
    Inherits Core.[Shared].WorldRegions.Currency

    Public Overloads Shared ReadOnly Property Currency() As CurrencyInfo
        Get
            Return MainCurrency
        End Get
    End Property

    ''' <summary>Mena IDCurrency, jako Currency(IDCurrency).</summary>
    Public Shared ReadOnly Property Currencies(ByVal IDCurrency As Integer) As CurrencyInfo
        Get
            Return Currency(IDCurrency)
        End Get
    End Property
End Class
End Namespace
