Namespace NETCore.Produkty
''' <summary>Udaje skupiny, ktere zapisuji importy 022 (Import_EshopInfo, Import_IsInXmlFeed, Import_NastaveniExportu, Import_NewsInfo).</summary>
Partial Public Class Skupina
    ''' <summary>OE cislo skupiny (SKLAD_Produkty.Kod_OE).</summary>
    Public Shared WriteOnly Property OENumber(ByVal IDSkupina As Integer) As String
        Set(ByVal value As String)
            Zapsat("Kod_OE", IDSkupina, value)
        End Set
    End Property

    ''' <summary>Popis skupiny pro e-shop (SKLAD_Produkty.Eshop_Popis).</summary>
    Public Shared WriteOnly Property EshopDescription(ByVal IDSkupina As Integer) As String
        Set(ByVal value As String)
            Zapsat("Eshop_Popis", IDSkupina, value)
        End Set
    End Property

    ''' <summary>Skupina je v XML feedu (SKLAD_Produkty.IsInXmlFeed 1/0).</summary>
    Public Shared WriteOnly Property IsInXmlFeed(ByVal IDSkupina As Integer) As Boolean
        Set(ByVal value As Boolean)
            Zapsat("IsInXmlFeed", IDSkupina, value)
        End Set
    End Property

    ''' <summary>Export skupiny do ceniku (SKLAD_Produkty.ExportCenik_Skupiny 1/0).</summary>
    Public Shared WriteOnly Property ExportInPricelist_Groups(ByVal IDSkupina As Integer) As Boolean
        Set(ByVal value As Boolean)
            Zapsat("ExportCenik_Skupiny", IDSkupina, value)
        End Set
    End Property

    ''' <summary>Export produktu skupiny do ceniku (SKLAD_Produkty.ExportCenik_Produkty 1/0).</summary>
    Public Shared WriteOnly Property ExportInPricelist_Products(ByVal IDSkupina As Integer) As Boolean
        Set(ByVal value As Boolean)
            Zapsat("ExportCenik_Produkty", IDSkupina, value)
        End Set
    End Property

    ''' <summary>Skupina je novinka (SKLAD_Produkty.IsNew 1/0).</summary>
    Public Shared WriteOnly Property Novinka(ByVal IDSkupina As Integer) As Boolean
        Set(ByVal value As Boolean)
            Zapsat("IsNew", IDSkupina, value)
        End Set
    End Property

    ''' <summary>Do kdy je skupina novinkou (SKLAD_Produkty.IsNewDate).</summary>
    Public Shared WriteOnly Property NovinkaDatum(ByVal IDSkupina As Integer) As Date
        Set(ByVal value As Date)
            Zapsat("IsNewDate", IDSkupina, value)
        End Set
    End Property
End Class
End Namespace
