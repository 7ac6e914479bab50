Namespace NETCore.Warehouse
''' <summary>Zapujcka zbozi vydejkou (DOKLADY_Prijemky.Zapujcka, ZapujckaDatum), jak ji nastavuje uzavreni kosiku (016 BasketFinisher).</summary>
Partial Public Class Vydejka

    ''' <summary>Vydejka ID je zapujcka.</summary>
    Public Shared Property Zapujcka(ByVal ID As Integer) As Boolean
        Get
            Return Val(Sloupec(ID, "Zapujcka", 0) & "") = 1
        End Get
        Set(ByVal value As Boolean)
            ZapsatSloupec(ID, "Zapujcka", If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Datum, do ktereho je zbozi zapujcene (DBNull bez data).</summary>
    Public Shared Property ZapujckaDatum(ByVal ID As Integer) As Object
        Get
            Return Sloupec(ID, "ZapujckaDatum", DBNull.Value)
        End Get
        Set(ByVal value As Object)
            ZapsatSloupec(ID, "ZapujckaDatum", If(value Is Nothing, DBNull.Value, value))
        End Set
    End Property
End Class
End Namespace
