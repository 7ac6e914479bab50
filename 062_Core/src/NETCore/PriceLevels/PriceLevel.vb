Namespace NETCore.PriceLevels
''' <summary>Cenove hladiny (GLOBAL_CenoveHladiny): nazev, sleva v procentech (Rabat_Procenta), referencni hladina.</summary>
Public Class PriceLevel

    Friend Shared Function Hodnota(ByVal Sql As String, ByVal ID As Integer) As Object
        Return Database.Hodnota(Sql, "@ID", ID)
    End Function

    Public Shared Function Name(ByVal ID As Integer) As String
        Return Trim(Hodnota("SELECT Nazev FROM GLOBAL_CenoveHladiny WHERE ID=@ID", ID) & "")
    End Function

    Public Shared Function DiscountPercent(ByVal ID As Integer) As Double
        Return Database.cSysnum(Hodnota("SELECT Rabat_Procenta FROM GLOBAL_CenoveHladiny WHERE ID=@ID", ID) & "")
    End Function

    ''' <summary>Referencni cenova hladina (Referencni=1); -1, kdyz zadna.</summary>
    Public Shared ReadOnly Property IDReferencePriceLevel As Integer
        Get
            Dim v As Integer = CInt(Val(Database.Scalar("SELECT TOP 1 ID FROM GLOBAL_CenoveHladiny WHERE isnull(Referencni,0)=1 ORDER BY ID") & ""))
            Return If(v > 0, v, -1)
        End Get
    End Property

    ''' <summary>Co ma v hladine prednost: sleva (Rabaty) nebo ulozena cena (GLOBAL_CenoveHladiny.PriceLevelOption).</summary>
    Public Shared Function PriceLevelOptions(ByVal ID As Integer) As Core.[Shared].NETCore.Ceny.Enums.PriceLevelOption
        Return CType(CInt(Val(Hodnota("SELECT isnull(PriceLevelOption,0) FROM GLOBAL_CenoveHladiny WHERE ID=@ID", ID) & "")), Core.[Shared].NETCore.Ceny.Enums.PriceLevelOption)
    End Function

End Class

''' <summary>Vyber cenove hladiny.</summary>
Public Class UI

    ''' <summary>Hladiny s napred zakladni hladinou 0 (bez hladiny; tak ji cte Partner.CenovaHladina i SKLAD_Produkty_Ceny.ID_Hladina).</summary>
    Public Shared Sub FillListOfPriceLevels(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer)
        PriceAreas.UI.Naplnit(Cbo, "SELECT ID, Nazev FROM GLOBAL_CenoveHladiny ORDER BY Nazev", IDSelected, 0)
    End Sub

    ''' <summary>Okno s vyberem hladiny; vraci vybrane ID, nebo -1 pri zruseni.</summary>
    Public Shared Function List(ByVal IDSelected As Integer) As Integer
        Return PriceAreas.UI.Vyber(Ixleza.Controls.TSaver.TranslateObject("Cenové hladiny"), "SELECT ID, Nazev FROM GLOBAL_CenoveHladiny ORDER BY Nazev", IDSelected)
    End Function

End Class
End Namespace
