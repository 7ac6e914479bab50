Namespace NETCore.Produkty
Partial Public Class Skupina

    ''' <summary>Tri stavy kriteria filtru karet skupin (022 frmFiltrSkupin): jen s vlastnosti, jen bez ni, vse.</summary>
    Public Enum FilterBoolean
        Ano = 1
        Ne = 2
        All = 3
    End Enum

    ''' <summary>Filtr seznamu karet skupin, jak ho upravuje 022 frmFiltrSkupin; vychozi: vse vypnuto.</summary>
    Public Class Filtr
        Inherits Produkt.FiltrRozsahy
        Public ViewIgnoredPriceGenaration As FilterBoolean = FilterBoolean.All
        Public ViewIndividualPriority As FilterBoolean = FilterBoolean.All
        Public ViewArchived As FilterBoolean = FilterBoolean.All
        Public ViewCardWithImages As FilterBoolean = FilterBoolean.All
        Public ViewCardWithProducts As FilterBoolean = FilterBoolean.All
        Public ViewNoNulled As FilterBoolean = FilterBoolean.All
        Public ViewPriceLock As FilterBoolean = FilterBoolean.All
        Public ViewTecDocLock As FilterBoolean = FilterBoolean.All
        Public MOC_NotSetView As FilterBoolean = FilterBoolean.All
        Public Intentifikator As Boolean = False
        Public IndentA As String = ""
        Public IndentB As String = ""
        Public IndentC As String = ""
        Public IdentAny As Boolean = False
    End Class

End Class
End Namespace
